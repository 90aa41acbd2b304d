Partial Class Panel_Summary
    Inherits System.Windows.Forms.Form

    Friend WithEvents Value_LocationPic3 As PictureBox
    Friend WithEvents Value_LocationName3 As Label
    Friend WithEvents Value_LocationType3 As Label
    Friend WithEvents SLB_Panel4 As Panel
    Friend WithEvents Value_Data9Loc4 As Label
    Friend WithEvents Value_Data8Loc4 As Label
    Friend WithEvents Value_Data7Loc4 As Label
    Friend WithEvents Value_Data6Loc4 As Label
    Friend WithEvents Value_Data5Loc4 As Label
    Friend WithEvents Value_Data4Loc4 As Label
    Friend WithEvents Value_Data3Loc4 As Label
    Friend WithEvents Value_Data2Loc4 As Label
    Friend WithEvents Value_Data1Loc4 As Label
    Friend WithEvents Value_LocationPic4 As PictureBox
    Friend WithEvents Value_LocationName4 As Label
    Friend WithEvents Value_LocationType4 As Label
    Friend WithEvents SystemNotesBlock_Panel As Panel
    Friend WithEvents SLB_Panel5 As Panel
    Friend WithEvents Value_Data9Loc5 As Label
    Friend WithEvents Value_Data8Loc5 As Label
    Friend WithEvents Value_Data7Loc5 As Label
    Friend WithEvents Value_Data6Loc5 As Label
    Friend WithEvents Value_Data5Loc5 As Label
    Friend WithEvents Value_Data4Loc5 As Label
    Friend WithEvents Value_Data3Loc5 As Label
    Friend WithEvents Value_Data2Loc5 As Label
    Friend WithEvents Value_Data1Loc5 As Label
    Friend WithEvents Value_LocationPic5 As PictureBox
    Friend WithEvents Value_LocationName5 As Label
    Friend WithEvents Value_LocationType5 As Label
    Friend WithEvents Value_Data10Loc1 As Label
    Friend WithEvents Value_Data10Loc2 As Label
    Friend WithEvents Value_Data10Loc3 As Label
    Friend WithEvents Value_Data10Loc4 As Label
End Class
