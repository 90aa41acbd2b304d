' Captures the process command-line arguments for Check_CMDArgs, with the executable path as
' element 0.
Imports System
Imports Microsoft.Win32
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Data.SQLite
Imports System.Math
Imports Newtonsoft.Json
Imports System.Security.Permissions

Partial Module Launch

    Public args As String() = System.Environment.GetCommandLineArgs()
End Module
