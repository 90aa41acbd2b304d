Partial Class Panel_Waypoints
    Inherits System.Windows.Forms.Form

    Friend WithEvents WayP7 As Label
    Friend WithEvents WayP6 As Label
    Friend WithEvents WayP5 As Label
    Friend WithEvents WayP4 As Label
    Friend WithEvents WayP3 As Label
    Friend WithEvents WayP2 As Label
    Friend WithEvents WayP1 As Label
    Friend WithEvents Waypoint_Highlight As Label
    Friend WithEvents FRM_Bookmarks As Panel
    Friend WithEvents System1 As Label
    Friend WithEvents SRT_BM_Name As Label
    Friend WithEvents SRT_BM_System As Label
    Friend WithEvents SRT_BM_Distance As Label
    Friend WithEvents SB_Bookmarks As VScrollBar
    Friend WithEvents MDistance1 As Label
    Friend WithEvents Back1 As Label
    Friend WithEvents Mark1 As Label
    Friend WithEvents Bookmark_Highlight As Label
    Friend WithEvents PIC_WPCurrent_WD3 As Label
    Friend WithEvents BTN_Delete1 As PictureBox
    Friend WithEvents BTN_Destination1 As PictureBox
    Friend WithEvents BTN_Waypoints_Botline As Label
    Friend WithEvents BTN_Waypoints_TopLine As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents BTN_Locations As Label
    Friend WithEvents BTN_TradeMarkets As Label
    Friend WithEvents BTN_StarSystems As Label
    Friend WithEvents BTN_Destination6 As PictureBox
    Friend WithEvents BTN_Delete6 As PictureBox
    Friend WithEvents System6 As Label
    Friend WithEvents MDistance6 As Label
    Friend WithEvents Mark6 As Label
    Friend WithEvents Back6 As Label
    Friend WithEvents BTN_Destination5 As PictureBox
    Friend WithEvents BTN_Delete5 As PictureBox
    Friend WithEvents System5 As Label
    Friend WithEvents MDistance5 As Label
    Friend WithEvents Mark5 As Label
    Friend WithEvents Back5 As Label
    Friend WithEvents BTN_Destination4 As PictureBox
    Friend WithEvents BTN_Delete4 As PictureBox
    Friend WithEvents System4 As Label
    Friend WithEvents MDistance4 As Label
End Class
