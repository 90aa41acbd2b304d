Partial Class Panel_Navigation
    Inherits System.Windows.Forms.Form

    Friend WithEvents FL_Time4 As Label
    Friend WithEvents FL_Time3 As Label
    Friend WithEvents FL_Time2 As Label
    Friend WithEvents FL_Time1 As Label
    Friend WithEvents FL_Location9 As Label
    Friend WithEvents FL_Location8 As Label
    Friend WithEvents FL_Location7 As Label
    Friend WithEvents FL_Location6 As Label
    Friend WithEvents FL_Location5 As Label
    Friend WithEvents FL_Location4 As Label
    Friend WithEvents FL_Location3 As Label
    Friend WithEvents FL_Location2 As Label
    Friend WithEvents FL_Location1 As Label
    Friend WithEvents FL_System9 As Label
    Friend WithEvents FL_System8 As Label
    Friend WithEvents FL_System7 As Label
    Friend WithEvents FL_System6 As Label
    Friend WithEvents FL_System5 As Label
    Friend WithEvents FL_System4 As Label
    Friend WithEvents FL_System3 As Label
    Friend WithEvents FL_System2 As Label
    Friend WithEvents FL_System1 As Label
    Friend WithEvents FL_FTR_Reset_WD0 As Label
    Friend WithEvents FL_FTR_System As TextBox
    Friend WithEvents FL_FTR_Time As Label
    Friend WithEvents FL_Date10 As Label
    Friend WithEvents FL_FTR_Date As Label
    Friend WithEvents FL_Scrollbar As VScrollBar
    Friend WithEvents FL_FTR_Distance As Label
    Friend WithEvents FL_TXT_Note As Label
End Class
