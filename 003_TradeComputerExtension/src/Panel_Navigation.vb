' Partial Form class holding shared state that the class's other parts read and write: a
' standby-screen view, system, station and location IDs, a PictureBox array, a block of CL_
' strings, per-column sort flags and direction values for the Markets and Locations panels, a
' first-run flag and a public star-system table.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Panel_Navigation
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Dim dv_stand As DataView                                                                                'Data-Viewer for the Standby-Screens
    ''' <summary>
    ''' Integer fields start at 0, so code that reads SystemID, StationID or LocationID before they
    ''' are assigned sees 0.
    ''' </summary>
    Dim SystemID As Integer
    Dim StationID As Integer
    Dim LocationID As Integer
    ''' <summary>
    ''' The array is Nothing until it is allocated with a size, and indexing it before then throws a
    ''' NullReferenceException.
    ''' </summary>
    Dim LocPics() As PictureBox
    ''' <summary>
    ''' Each CL_ String field holds Nothing, not text, until it is assigned.
    ''' </summary>
    Dim CL_Select As String
    Dim CL_Type As String
    Dim CL_Boom As String
    Dim CL_Outbreak As String
    Dim CL_Lockdown As String
    Dim CL_CivilUnrest As String
    Dim CL_War As String
    Dim CL_TradeRange As String
    Dim CL_Population As String
    Dim CL_System As String
    Dim CL_CivilWar As String
    Dim CL_Election As String
    Dim CL_Expansion As String
    Dim CL_Retreat As String
    Dim CL_Famine As String
    Dim CL_SetBookmark As String
    Dim CL_Bust As String
    Dim CL_Investment As String
    Dim CL_RegionCenter As String
    Dim CL_FuelScoop As String
    Dim CL_Lawless As String
    Dim CL_LowSecurity As String
    Dim CL_MedSecurity As String
    Dim CL_HighSecurity As String
    Dim CL_Distance As String
    Dim CL_Day As String
    Dim CL_Days As String
    Dim CL_Human As String
    Dim CL_Guardian As String
    Dim CL_Raw As String
    Dim CL_Manufactured As String
    Dim CL_Data As String
    Dim CL_Jump As String
    Dim CL_Market As String
    Dim CL_Location As String
    Dim CL_Space As String
    Dim CL_All As String

    ''' <summary>
    ''' Boolean fields start as False, so every Markets column flag begins unset.
    ''' </summary>
    Dim Sort_MD_StationName As Boolean
    Dim Sort_MD_Type As Boolean
    Dim Sort_MD_Economy As Boolean
    Dim Sort_MD_State As Boolean
    Dim Sort_MD_Profit As Boolean                                                                                           'Declare Sort-Variables for Rows within the Markets-Panel
    Dim Sort_MD_Discount As Boolean
    Dim Sort_MD_DistanceLS As Boolean
    Dim Sort_MD_Visits As Boolean
    Dim Sort_MD_DistanceLY As Boolean
    Dim Sort_MD_Age As Boolean
    ''' <summary>
    ''' Sort_MD_Dir starts at 0, as does Sort_SL_Dir below.
    ''' </summary>
    Dim Sort_MD_Dir As Integer


    Dim Sort_SL_LocName As Boolean
    Dim Sort_SL_Type As Boolean                                                                                             'Declare Sort-Variables for Rows within the Locations-Panel
    Dim Sort_SL_System As Boolean
    Dim Sort_SL_Security As Boolean
    Dim Sort_SL_Planetary As Boolean
    Dim Sort_SL_DistanceLS As Boolean
    Dim Sort_SL_Visits As Boolean
    Dim Sort_SL_DistanceLY As Boolean
    Dim Sort_SL_Dir As Integer

    Dim PRun As Boolean                                                                                                     'Activator to start what has to be started on the First RUN that comes after Panel_Navigation

    ''' <summary>
    ''' Because this field is Public, code outside this class can read or replace the table; it
    ''' stays Nothing until assigned.
    ''' </summary>
    Public Nav_StarSystemTable As DataTable

End Class
