Partial Class Panel_Route_Finder
    Inherits System.Windows.Forms.Form

    Friend WithEvents BTN_Hide As Label
    Friend WithEvents BTN_Preview As Label
    Friend WithEvents BTN_SearchRoute As Label
    Friend WithEvents BTN_Start As Label
    Friend WithEvents Panel_Info As Label
    Friend WithEvents Finder_Border As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents TXT_Results As Label
    Friend WithEvents TXT_Operation As Label
    Friend WithEvents BTN_Control As Label
    Friend WithEvents Timer1 As Timer
    Friend WithEvents FRM_Results As GroupBox
    Friend WithEvents From_Good1 As Label
    Friend WithEvents Total1 As Label
    Friend WithEvents From_Profit1 As Label
    Friend WithEvents To_Profit1 As Label
    Friend WithEvents Distance1 As Label
    Friend WithEvents To_Good1 As Label
    Friend WithEvents From_Market1 As Label
    Friend WithEvents To_Market1 As Label
    Friend WithEvents TR_Scrollbar As VScrollBar
    Friend WithEvents Sort_Total As Label
    Friend WithEvents Sort_Distance As Label
    Friend WithEvents Sort_Profit As Label
    Friend WithEvents Sort_Good As Label
    Friend WithEvents Sort_Star As Label
    Friend WithEvents Sort_Station As Label
    Friend WithEvents Row_Highlight As Label
    Friend WithEvents From_Icon1 As Label
    Friend WithEvents To_Icon1 As Label
    Friend WithEvents Back1 As Label
    Friend WithEvents From_Planetary1 As PictureBox
    Friend WithEvents To_Planetary1 As PictureBox
    Friend WithEvents Total8 As Label
End Class
