''' <summary>
''' Holds a set of Boolean flags, one per property name, as auto-implemented properties that start
''' as False until a caller sets them; the class has no logic of its own, so nothing links the
''' flags, checks their order or resets them.
''' </summary>
Public Class PanelStates

    Public Property Camera_Loaded As Boolean
    Public Property Cargo_Loaded As Boolean
    Public Property CartoAdd_Loaded As Boolean
    Public Property Cartography_Loaded As Boolean
    Public Property Classic_Loaded As Boolean
    Public Property Commodity_Loaded As Boolean
    Public Property EventReporter_Loaded As Boolean
    Public Property Scan_Loaded As Boolean
    Public Property Factions_Loaded As Boolean
    Public Property MainUI_Loaded As Boolean
    Public Property Map_Loaded As Boolean
    Public Property Minimap_Loaded As Boolean
    Public Property Missions_Loaded As Boolean
    Public Property Navigation_Loaded As Boolean
    Public Property Notes_Loaded As Boolean
    Public Property Personal_Loaded As Boolean
    Public Property Options_Loaded As Boolean
    Public Property RFinder_Loaded As Boolean
    Public Property RPlanner_Loaded As Boolean
    Public Property Shopping_Loaded As Boolean
    ''' <summary>
    ''' NewSummary_Loaded and Summary_Loaded are separate properties, so setting either one leaves
    ''' the other unchanged.
    ''' </summary>
    Public Property NewSummary_Loaded As Boolean
    Public Property Summary_Loaded As Boolean
    Public Property SummaryInfo_Loaded As Boolean
    Public Property TradeOverview_Loaded As Boolean
    Public Property Waypoints_Loaded As Boolean
    Public Property Database_Loaded As Boolean

End Class
