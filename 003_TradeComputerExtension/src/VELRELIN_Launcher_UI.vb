Imports System.IO.Compression
Imports System.Net
Imports System.Security.Principal
Imports System.Threading
Imports GameLog_Importer
Imports Newtonsoft.Json


Partial Public Class VELRELIN_Launcher_UI
    Private CatInfo As String
    Private KeyCat As String
    ''' <summary>
    ''' ActionString and KeyString stay Nothing until an array is assigned, so reading Length or
    ''' indexing either one before that throws a NullReferenceException.
    ''' </summary>
    Private ActionString As String()
    Private KeyString As String()
    Private KeySel As String
    ''' <summary>
    ''' These selection flags, like every Boolean field here, start False, so nothing counts as
    ''' selected until code sets a flag.
    ''' </summary>
    Private Selected_Stars As Boolean
    Private Selected_Markets As Boolean
    Private Selected_UMarkets As Boolean
    Private Selected_Locations As Boolean
    Private Selected_Factions As Boolean
    Private Selected_Missions As Boolean
    Private Selected_Logbook As Boolean
    Private Selected_Personal As Boolean
    Private Selected_Bookmarks As Boolean
    Private Selected_Wares As Boolean
    Private Selected_History As Boolean
    Private Selected_Routes As Boolean
    Private Selected_Panel As Boolean
    Private Selected_All As Boolean
    Private Selected_CartoPics As Boolean
    Private Selected_Backups As Boolean
    Private Selected_Carto As Boolean
    Private Selected_Explorations As Boolean
    Private ScanAbort As Boolean
    Private EDTempPath As String
    Private Transfer_DB As Boolean
    Private Repair_DB As Boolean
    Private Default_DB As Boolean
    ''' <summary>
    ''' These version numbers stay 0 until something assigns them.
    ''' </summary>
    Private Version_DBStars As Integer
    Private Version_DBRMarkets As Integer
    Private Version_DBUMarkets As Integer
    Private Version_DBLocations As Integer
    Private Version_DBFactions As Integer
    Private Version_DBResources As Integer
    Private Version_DBCartography As Integer
    Private Version_DBBookmarks As Integer
    Private Version_DBPanel As Integer
    Private Version_DBPersonal As Integer
    Private Version_DBLogbook As Integer
    Private Version_DBMissions As Integer
    Private Version_DBHistory As Integer
    Private Version_DBExplorations As Integer
    Public Az_EDDB_Outfitting As Integer
    ''' <summary>
    ''' SQLConnect is Public and starts as Nothing, so any code outside this class may replace it,
    ''' and callers must assign it before using it.
    ''' </summary>
    Public SQLConnect As System.Data.SQLite.SQLiteConnection
    Public REF_EDDB_StarID As Integer
    Private CheckID As Integer()
    ''' <summary>
    ''' Because JEntry is declared As Object, member access on it is either resolved at run time or
    ''' needs a cast first.
    ''' </summary>
    Private JEntry As Object
    ''' <summary>
    ''' ReadOnly stops these references from being replaced after construction, but the rows and
    ''' columns inside each table can still change, and a field never assigned in a constructor or
    ''' initializer stays Nothing.
    ''' </summary>
    Private ReadOnly Table_EDDB_Stations As DataTable
    Private ReadOnly Table_EDDB_Stars As DataTable
    Private ReadOnly Table_EDDB_Prices As DataTable
    ''' <summary>
    ''' Unlike the other tables and views, the factions table and its view are not ReadOnly and may
    ''' be replaced after construction.
    ''' </summary>
    Private Table_EDDB_Factions As DataTable
    Private ReadOnly dv_EDDBStars As DataView
    Private ReadOnly dv_EDDBStations As DataView
    Private dv_EDDBFactions As DataView
    ''' <summary>
    ''' This view is ReadOnly, unlike dv_EDDBFactions above, so it cannot be pointed at a replaced
    ''' factions table later.
    ''' </summary>
    Private ReadOnly dv_EDDBFactiondata As DataView
    ''' <summary>
    ''' ProcTicks is a Decimal that starts at 0.
    ''' </summary>
    Private ProcTicks As Decimal
    Private Check_EDDB_Station As Boolean
    Private Beta_available As Boolean
    ''' <summary>
    ''' Until assigned, these dates hold Date.MinValue, so any real timestamp compares later than an
    ''' unset one.
    ''' </summary>
    Public Last_EDDBStarUpdate As Date
    Public EDDBR_StartTime As Date
    Public Last_EDDBStationUpdate As Date
    Public Last_EDDBPriceUpdate As Date
    Public Last_EDDBFactionUpdate As Date
    Public Last_EDDBAttractionUpdate As Date
    ''' <summary>
    ''' These Public flags start False until code in or outside the class sets them.
    ''' </summary>
    Public iDBExtend As Boolean
    Public Verify_DB As Boolean
End Class
