''' <summary>
''' Runs a caller-supplied SQL query against a SQLite database chosen by name and copies every
''' result row into the shared two-dimensional array MD_VELRELIN_Vars.Ar_Query, with the row count
''' stored in AzQuery. The column count comes from an empty SELECT on the matching public_ table,
''' and the row count from a separate pass over the query. Only then is the array sized and filled
''' from a third reader. For Stars, columns 2 to 4 are stored as Double; for Log, column 5 is.
''' Callers read the results from those shared fields afterwards, and each call replaces them.
''' </summary>
Module MD_SQLite_Query
    Public Sub SQLite_Qry(Database As String, SQL_Qry As String)
        Dim DBPath As String = ""
        Dim DBTable As String = ""
        Dim Connection As String
        Dim SQL_GetColumns As String = ""
        ' Columns stays 0 if reading FieldCount throws, which leaves the array with an empty
        ' second dimension and no columns copied.
        Dim Columns As Integer = Nothing

        ' Only "Stars" sets a path and table here; for any other name DBPath and DBTable stay
        ' empty strings.
        If Database = "Stars" Then
            DBPath = MD_VELRELIN_Vars.AppPath & "\DB\VELRELIN_Stars.db"
            DBTable = "Stars"
        End If
        Connection = "Data Source=" & DBPath & ";"

        Using sc_connect As New System.Data.SQLite.SQLiteConnection(Connection)
            sc_connect.Open()
            ' LIMIT 0 returns no rows, but the reader still reports the table's field count, so
            ' the array width comes from public_Stars and not from the columns SQL_Qry selects.
            SQL_GetColumns = "SELECT * FROM public_" & DBTable & " LIMIT 0"
            Using sc_cmd_columns As New System.Data.SQLite.SQLiteCommand(SQL_GetColumns, sc_connect)
                Using sc_reader_columns As System.Data.SQLite.SQLiteDataReader = sc_cmd_columns.ExecuteReader
                    sc_reader_columns.Read()
                    Try
                        Columns = sc_reader_columns.FieldCount
                    Catch ex As Exception

                    End Try
                End Using
            End Using

            sc_connect.Close()
            sc_connect.Dispose()
        End Using


        Using SQL_Connect As New System.Data.SQLite.SQLiteConnection(Connection)
            SQL_Connect.Open()
            Using SQLcmd As New System.Data.SQLite.SQLiteCommand(SQL_Qry, SQL_Connect)
                Using reader As System.Data.SQLite.SQLiteDataReader = SQLcmd.ExecuteReader
                    Dim RowCount As Integer
                    ' The reader cannot tell the row count in advance, so the query is run once more
                    ' to count its rows.
                    Using sc_cmd_rows As New System.Data.SQLite.SQLiteCommand(SQL_Qry, SQL_Connect)
                        Using sc_reader_rows As System.Data.SQLite.SQLiteDataReader = sc_cmd_rows.ExecuteReader
                            While sc_reader_rows.Read()
                                RowCount += 1
                            End While
                        End Using
                    End Using
                    ' With zero rows the first upper bound is -1, which gives an empty array, and
                    ' the fill loop below does not run.
                    ReDim MD_VELRELIN_Vars.Ar_Query(RowCount - 1, Columns - 1)
                    MD_VELRELIN_Vars.AzQuery = RowCount
                    For output_row_column As Long = 0 To RowCount - 1
                        If DBTable = "Stars" Then
                            ' Each Read moves the main reader one row forward in step with
                            ' output_row_column, and the row count from the counting pass bounds
                            ' the loop.
                            If reader.HasRows Then
                                reader.Read()
                                For output_col_column As Long = 0 To Columns - 1
                                    ' GetDouble is tried first. If the value is stored as text,
                                    ' the catch reads it as a string, swaps a comma decimal
                                    ' separator for a point and parses it with the invariant
                                    ' culture, so "12,5" becomes 12.5.
                                    If output_col_column >= 2 And output_col_column <= 4 Then
                                        Try
                                            MD_VELRELIN_Vars.Ar_Query(output_row_column, output_col_column) = reader.GetDouble(output_col_column)
                                        Catch ex As Exception
                                            Dim TestSTR As String = reader.GetString(output_col_column)
                                            MD_VELRELIN_Vars.Ar_Query(output_row_column, output_col_column) = Convert.ToDouble(TestSTR.Replace(",", "."), System.Globalization.CultureInfo.InvariantCulture)
                                        End Try
                                    Else
                                        MD_VELRELIN_Vars.Ar_Query(output_row_column, output_col_column) = reader.GetValue(output_col_column)
                                    End If
                                Next
                            End If
                        ElseIf DBTable = "Log" Then
                            If reader.HasRows Then
                                reader.Read()
                                For output_col_column As Long = 0 To Columns - 1
                                    ' This is the same text-to-Double conversion as in the Stars
                                    ' branch, applied only to column 5.
                                    If output_col_column = 5 Then
                                        Try
                                            MD_VELRELIN_Vars.Ar_Query(output_row_column, output_col_column) = reader.GetDouble(output_col_column)
                                        Catch ex As Exception
                                            Dim TestSTR As String = reader.GetString(output_col_column)
                                            MD_VELRELIN_Vars.Ar_Query(output_row_column, output_col_column) = Convert.ToDouble(TestSTR.Replace(",", "."), System.Globalization.CultureInfo.InvariantCulture)
                                        End Try
                                    Else
                                        MD_VELRELIN_Vars.Ar_Query(output_row_column, output_col_column) = reader.GetValue(output_col_column)
                                    End If
                                Next
                            End If
                        Else
                            ' Other tables copy each value as the reader returns it, without the
                            ' HasRows check.
                            reader.Read()
                            For output_col_column As Long = 0 To Columns - 1
                                MD_VELRELIN_Vars.Ar_Query(output_row_column, output_col_column) = reader.GetValue(output_col_column)
                            Next
                        End If
                    Next
                End Using
            End Using
        End Using
    End Sub
End Module
