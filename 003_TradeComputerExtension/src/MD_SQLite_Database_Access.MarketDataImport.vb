' Loads the public_Markets table from a SQLite file into an in-memory Object grid, and cleans
' single market records held in the shared MarketData array. DB_RegMarkets_IMPORT waits on the
' shared DatabaseOpen.RMarkets flag and claims it. It then reads the column count, the row count
' and every row ordered by ID into a two-dimensional array, hands that array to
' Initialize_MarketsTable and raises Ready_DBRMarkets. AddData_MarketData copies one row of
' Ar_DBRegMarkets into MarketData. It and MarketData_Check replace database nulls with 0 or an
' empty string, so later code does not meet DBNull. The routines share module-level state:
' MarketData, Ar_DBRegMarkets and the status flags.
Imports System.Text
Imports VB = Microsoft.VisualBasic
Imports System.Data.SQLite
Imports System.Data
Imports System.Data.OleDb
Imports System.Windows.Forms.VisualStyles.VisualStyleElement

Partial Module MD_SQLite_Database_Access

    ''' <summary>
    ''' Copies row id of Ar_DBRegMarkets into MarketData, from column 1 up to that array's last
    ''' column index. MarketData(0) is left untouched. MarketData must be at least as long as that
    ''' second dimension, or the copy throws IndexOutOfRange.
    ''' </summary>
    Public Sub AddData_MarketData(id As Integer)
        '------------------------------------------------------------------------
        For c As Integer = 1 To UBound(Ar_DBRegMarkets, 2)
            MarketData(c) = Ar_DBRegMarkets(id, c)
        Next
        ' Only slots 23 to 40 are normalized here; slots 1 to 22 keep whatever the source row
        ' held, including DBNull. Text slots 26-30, 37, 39 and 40 become an empty string and the
        ' rest become 0, the same mapping MarketData_Check uses.
        If IsDBNull(MarketData(23)) = True Then MarketData(23) = 0
        If IsDBNull(MarketData(24)) = True Then MarketData(24) = 0
        If IsDBNull(MarketData(25)) = True Then MarketData(25) = 0
        If IsDBNull(MarketData(26)) = True Then MarketData(26) = ""
        If IsDBNull(MarketData(27)) = True Then MarketData(27) = ""
        If IsDBNull(MarketData(28)) = True Then MarketData(28) = ""
        If IsDBNull(MarketData(29)) = True Then MarketData(29) = ""
        If IsDBNull(MarketData(30)) = True Then MarketData(30) = ""
        If IsDBNull(MarketData(31)) = True Then MarketData(31) = 0
        If IsDBNull(MarketData(32)) = True Then MarketData(32) = 0
        If IsDBNull(MarketData(33)) = True Then MarketData(33) = 0
        If IsDBNull(MarketData(34)) = True Then MarketData(34) = 0
        If IsDBNull(MarketData(35)) = True Then MarketData(35) = 0
        If IsDBNull(MarketData(36)) = True Then MarketData(36) = 0
        If IsDBNull(MarketData(37)) = True Then MarketData(37) = ""
        If IsDBNull(MarketData(38)) = True Then MarketData(38) = 0
        If IsDBNull(MarketData(39)) = True Then MarketData(39) = ""
        If IsDBNull(MarketData(40)) = True Then MarketData(40) = ""
    End Sub


    ''' <summary>
    ''' Normalizes slots 6 to 40 of MarketData in place, turning any DBNull.Value and then any
    ''' Nothing into 0 or an empty string. Text slots are 11, 22, 26 to 30, 37, 39 and 40; every
    ''' other slot in the range becomes 0. Slots 0 to 5 are not touched.
    ''' </summary>
    Public Sub MarketData_Check()
        '------------------------------------------------------------------------

        If IsDBNull(MarketData(6)) = True Then MarketData(6) = 0
        If IsDBNull(MarketData(7)) = True Then MarketData(7) = 0
        If IsDBNull(MarketData(8)) = True Then MarketData(8) = 0
        If IsDBNull(MarketData(9)) = True Then MarketData(9) = 0
        If IsDBNull(MarketData(10)) = True Then MarketData(10) = 0
        If IsDBNull(MarketData(11)) = True Then MarketData(11) = ""
        If IsDBNull(MarketData(12)) = True Then MarketData(12) = 0
        If IsDBNull(MarketData(13)) = True Then MarketData(13) = 0
        If IsDBNull(MarketData(14)) = True Then MarketData(14) = 0
        If IsDBNull(MarketData(15)) = True Then MarketData(15) = 0
        If IsDBNull(MarketData(16)) = True Then MarketData(16) = 0
        If IsDBNull(MarketData(17)) = True Then MarketData(17) = 0
        If IsDBNull(MarketData(18)) = True Then MarketData(18) = 0
        If IsDBNull(MarketData(19)) = True Then MarketData(19) = 0
        If IsDBNull(MarketData(20)) = True Then MarketData(20) = 0
        If IsDBNull(MarketData(21)) = True Then MarketData(21) = 0
        If IsDBNull(MarketData(22)) = True Then MarketData(22) = ""
        If IsDBNull(MarketData(23)) = True Then MarketData(23) = 0
        If IsDBNull(MarketData(24)) = True Then MarketData(24) = 0
        If IsDBNull(MarketData(25)) = True Then MarketData(25) = 0
        If IsDBNull(MarketData(26)) = True Then MarketData(26) = ""
        If IsDBNull(MarketData(27)) = True Then MarketData(27) = ""
        If IsDBNull(MarketData(28)) = True Then MarketData(28) = ""
        If IsDBNull(MarketData(29)) = True Then MarketData(29) = ""
        If IsDBNull(MarketData(30)) = True Then MarketData(30) = ""
        If IsDBNull(MarketData(31)) = True Then MarketData(31) = 0
        If IsDBNull(MarketData(32)) = True Then MarketData(32) = 0
        If IsDBNull(MarketData(33)) = True Then MarketData(33) = 0
        If IsDBNull(MarketData(34)) = True Then MarketData(34) = 0
        If IsDBNull(MarketData(35)) = True Then MarketData(35) = 0
        If IsDBNull(MarketData(36)) = True Then MarketData(36) = 0
        If IsDBNull(MarketData(37)) = True Then MarketData(37) = ""
        If IsDBNull(MarketData(38)) = True Then MarketData(38) = 0
        If IsDBNull(MarketData(39)) = True Then MarketData(39) = ""
        If IsDBNull(MarketData(40)) = True Then MarketData(40) = ""

        ' A second pass is needed because IsDBNull is False for Nothing. The two passes catch
        ' different empty markers, so their order does not change the result.
        If IsNothing(MarketData(6)) = True Then MarketData(6) = 0
        If IsNothing(MarketData(7)) = True Then MarketData(7) = 0
        If IsNothing(MarketData(8)) = True Then MarketData(8) = 0
        If IsNothing(MarketData(9)) = True Then MarketData(9) = 0
        If IsNothing(MarketData(10)) = True Then MarketData(10) = 0
        If IsNothing(MarketData(11)) = True Then MarketData(11) = ""
        If IsNothing(MarketData(12)) = True Then MarketData(12) = 0
        If IsNothing(MarketData(13)) = True Then MarketData(13) = 0
        If IsNothing(MarketData(14)) = True Then MarketData(14) = 0
        If IsNothing(MarketData(15)) = True Then MarketData(15) = 0
        If IsNothing(MarketData(16)) = True Then MarketData(16) = 0
        If IsNothing(MarketData(17)) = True Then MarketData(17) = 0
        If IsNothing(MarketData(18)) = True Then MarketData(18) = 0
        If IsNothing(MarketData(19)) = True Then MarketData(19) = 0
        If IsNothing(MarketData(20)) = True Then MarketData(20) = 0
        If IsNothing(MarketData(21)) = True Then MarketData(21) = 0
        If IsNothing(MarketData(22)) = True Then MarketData(22) = ""
        If IsNothing(MarketData(23)) = True Then MarketData(23) = 0
        If IsNothing(MarketData(24)) = True Then MarketData(24) = 0
        If IsNothing(MarketData(25)) = True Then MarketData(25) = 0
        If IsNothing(MarketData(26)) = True Then MarketData(26) = ""
        If IsNothing(MarketData(27)) = True Then MarketData(27) = ""
        If IsNothing(MarketData(28)) = True Then MarketData(28) = ""
        If IsNothing(MarketData(29)) = True Then MarketData(29) = ""
        If IsNothing(MarketData(30)) = True Then MarketData(30) = ""
        If IsNothing(MarketData(31)) = True Then MarketData(31) = 0
        If IsNothing(MarketData(32)) = True Then MarketData(32) = 0
        If IsNothing(MarketData(33)) = True Then MarketData(33) = 0
        If IsNothing(MarketData(34)) = True Then MarketData(34) = 0
        If IsNothing(MarketData(35)) = True Then MarketData(35) = 0
        If IsNothing(MarketData(36)) = True Then MarketData(36) = 0
        If IsNothing(MarketData(37)) = True Then MarketData(37) = ""
        If IsNothing(MarketData(38)) = True Then MarketData(38) = 0
        If IsNothing(MarketData(39)) = True Then MarketData(39) = ""
        If IsNothing(MarketData(40)) = True Then MarketData(40) = ""
    End Sub

    ''' <summary>
    ''' Reads all of public_Markets into a two-dimensional Object array and passes it to
    ''' Initialize_MarketsTable. The DatabaseOpen.RMarkets flag keeps calls from overlapping on this
    ''' database file.
    ''' </summary>
    Public Sub DB_RegMarkets_IMPORT()
        Dim SQL_Query1 As String
        Dim x As String = "Data Source=" & AppPath & "\DB\VELRELIN_RMarkets.db;"
        Dim npm As Integer, cnp As Integer, ef As Object
        Dim cr As Integer, ur As Integer

        ' Busy-waits until another routine clears the flag, pumping the message loop so the UI
        ' keeps responding, then claims the flag.
        Do Until DatabaseOpen.RMarkets = False
            Application.DoEvents()
        Loop
        DatabaseOpen.RMarkets = True

        '---------------------------------------------------------------------- 
        'SELECT

        'First lets get the number of collumns that we have in the DB

        Try
            ' LIMIT 0 returns no rows, but the reader still exposes the schema, so FieldCount
            ' gives the number of columns without reading data; the Read call just returns False.
            Using CON1 As New SQLiteConnection(x)
                CON1.Open()
                SQL_Query1 = "SELECT * FROM public_Markets LIMIT 0"
                Using cmd = New SQLiteCommand(SQL_Query1, CON1)
                    Using rdr = cmd.ExecuteReader()
                        rdr.Read()
                        Try
                            cnp = rdr.FieldCount

                        Catch ex As Exception

                        End Try
                    End Using
                End Using

                CON1.Close()

                CON1.Dispose()

            End Using
        Catch ex As Exception
            ' If opening the file or reading the schema fails, this sets abort and RetCode -1 and
            ' releases the flag before leaving, so later callers are not stuck in the wait loop.
            abort = True
            RetCode = -1
            DatabaseOpen.RMarkets = False
            Exit Sub
        End Try
        '    'Now back to number of rows
        Using CON2 As New SQLiteConnection(x)
            CON2.Open()
            SQL_Query1 = "SELECT COUNT(*) FROM public_Markets"
            Using cmd = New SQLiteCommand(SQL_Query1, CON2)
                ' npm sizes the result array. With an empty table it is 0, ef becomes an array
                ' with no rows, and the read loop below does not run.
                npm = Convert.ToInt32(cmd.ExecuteScalar)

            End Using
        End Using
        ' The second dimension follows MarketData's upper bound, not cnp, so the table must have
        ' no more than UBound(MarketData)+1 columns for the copy to fit. For example, an upper
        ' bound of 40 allows 41 columns, indices 0 to 40.
        ReDim ef(npm - 1, UBound(MarketData))
        Dim columns(0) As DataColumn

        SQL_Query1 = "SELECT * FROM public_Markets ORDER BY ID"
        Using DBReader As New SQLiteConnection(x)

            DBReader.Open()
            Using DBCommand = New SQLiteCommand(SQL_Query1, DBReader)
                Using objReader = DBCommand.ExecuteReader()
                    ' Reads exactly npm rows, the count taken by the earlier query. Because the
                    ' query orders by ID, row cr of ef holds the record with the cr-th smallest
                    ' ID.
                    For cr = 0 To npm - 1
                        Application.DoEvents()

                        If objReader.HasRows = True Then

                            objReader.Read()
                            Dim Coso As Object

                            For ur = 0 To cnp - 1

                                ' Reader columns 22 to 24 (zero-based) are always stored as
                                ' Double, even when the database holds them as text.
                                If ur >= 22 And ur <= 24 Then 'For this columns with strings it does this

                                    Try
                                        ' GetDouble throws when the stored value is text or NULL,
                                        ' and the Catch then parses the value instead.
                                        ef(cr, ur) = objReader.GetDouble(ur)
                                    Catch ex As Exception
                                        If objReader.IsDBNull(ur) Then
                                            ' A NULL in these columns becomes 0 rather than
                                            ' DBNull.
                                            Coso = "0"
                                        Else


                                            Coso = objReader.GetString(ur)


                                        End If



                                        ' Commas are treated as decimal separators and the text is
                                        ' parsed with the invariant culture, so the result does
                                        ' not depend on the machine's locale: "12,75" becomes
                                        ' "12.75" and then 12.75.
                                        ef(cr, ur) = Convert.ToDouble(Coso.Replace(",", "."), Globalization.CultureInfo.InvariantCulture)

                                    End Try


                                Else
                                    ' Other columns keep the provider's value as it is. A NULL
                                    ' arrives as DBNull.Value, the marker that AddData_MarketData
                                    ' and MarketData_Check replace.
                                    ef(cr, ur) = objReader.GetValue(ur)

                                End If
                            Next


                        End If

                    Next


                End Using
            End Using

        End Using
        ''''----------------------------------------------------------------------

        DatabaseOpen.RMarkets = False
        ' The flag is released before the array is handed on. Ready_DBRMarkets is set only after
        ' Initialize_MarketsTable returns, so code that checks that flag sees the table already
        ' initialized.
        Initialize_MarketsTable(ef)
        Ready_DBRMarkets = True
    End Sub

End Module
