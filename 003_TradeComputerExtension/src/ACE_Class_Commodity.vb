' Loads every row of the public_Commodities table in AppPath\DB\Resources.db into an in-memory
' list of ClassOfCommodity records. ImportData opens the connection, runs the query and maps each
' row onto a record by column position. ListOf_Commodities stays Nothing until ImportData is
' called.
Imports System.Data.SQLite

Public Class ACE_Class_Commodity

    ''' <summary>
    ''' After ImportData, holds one entry per table row, in the order the reader returned them.
    ''' </summary>
    Public ListOf_Commodities As List(Of ClassOfCommodity)

    Sub ImportData()

        Dim CommandText_ As String
        Dim ConnectionString_ As String

        ConnectionString_ = "Data Source=" & AppPath & "\DB\Resources.db;"

        CommandText_ = "SELECT * FROM public_Commodities"
        ' The list is replaced before the database is opened, so a failure partway leaves only the
        ' rows read so far.
        ListOf_Commodities = New List(Of ClassOfCommodity)

        Using CommodityDatabaseConnection As New SQLiteConnection(ConnectionString_)

            CommodityDatabaseConnection.Open()

            Using CommodityDatabaseCommand As New SQLiteCommand(CommandText_, CommodityDatabaseConnection)

                Using CommodityDatabaseDataReader As SQLiteDataReader = CommodityDatabaseCommand.ExecuteReader

                    While CommodityDatabaseDataReader.Read

                        ' Columns are read by position, so the first four must be id, name,
                        ' category and average price, in that order.
                        Dim Commodity_ As New ClassOfCommodity With {
                            .ED_ID = CommodityDatabaseDataReader.GetInt64(0),
                            .Name = CommodityDatabaseDataReader.GetString(1),
                            .Category = CommodityDatabaseDataReader.GetString(2),
                            .Price_Average = CommodityDatabaseDataReader.GetInt32(3)
                        }

                        ListOf_Commodities.Add(Commodity_)

                    End While

                End Using

            End Using

        End Using

    End Sub

    Public Class ClassOfCommodity

        Public Property ED_ID() As Long
        Public Property Name() As String
        Public Property Category() As String
        Public Property Price_Average() As Integer

    End Class

End Class
