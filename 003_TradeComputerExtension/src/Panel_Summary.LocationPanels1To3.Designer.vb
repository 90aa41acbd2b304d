Partial Class Panel_Summary
    Inherits System.Windows.Forms.Form

    Friend WithEvents PIC1_Service6 As PictureBox
    Friend WithEvents Value_Data8Loc1 As Label
    Friend WithEvents Value_Data9Loc1 As Label
    Friend WithEvents PIC1_Service5 As PictureBox
    Friend WithEvents SystemSummaryBlock As Label
    Friend WithEvents StarSystemBlock_Line As Label
    Friend WithEvents StarSystemBlock As Label
    Friend WithEvents SystemLocationsBlock_Line As Label
    Friend WithEvents SystemNotesBlock As Label
    Friend WithEvents SystemNotesBlock_Line As Label
    Friend WithEvents SLB_Panel1 As Panel
    Friend WithEvents SLB_Panel2 As Panel
    Friend WithEvents Value_Data9Loc2 As Label
    Friend WithEvents Value_Data8Loc2 As Label
    Friend WithEvents Value_Data7Loc2 As Label
    Friend WithEvents Value_Data6Loc2 As Label
    Friend WithEvents Value_Data5Loc2 As Label
    Friend WithEvents Value_Data4Loc2 As Label
    Friend WithEvents Value_Data3Loc2 As Label
    Friend WithEvents Value_Data2Loc2 As Label
    Friend WithEvents Value_Data1Loc2 As Label
    Friend WithEvents Value_LocationPic2 As PictureBox
    Friend WithEvents Value_LocationName2 As Label
    Friend WithEvents Value_LocationType2 As Label
    Friend WithEvents SLB_Panel3 As Panel
    Friend WithEvents Value_Data9Loc3 As Label
    Friend WithEvents Value_Data8Loc3 As Label
    Friend WithEvents Value_Data7Loc3 As Label
    Friend WithEvents Value_Data6Loc3 As Label
    Friend WithEvents Value_Data5Loc3 As Label
    Friend WithEvents Value_Data4Loc3 As Label
    Friend WithEvents Value_Data3Loc3 As Label
    Friend WithEvents Value_Data2Loc3 As Label
    Friend WithEvents Value_Data1Loc3 As Label

End Class
