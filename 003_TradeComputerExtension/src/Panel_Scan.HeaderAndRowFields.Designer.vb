Partial Class Panel_Scan
    Inherits System.Windows.Forms.Form

    Friend WithEvents BTN_Control As Label
    Friend WithEvents BTN_Hide As Label
    Friend WithEvents Panel_Info As Label
    Friend WithEvents SRT_Line As Label
    Friend WithEvents SRT_StarSystem As Label
    Friend WithEvents SRT_Landable As Label
    Friend WithEvents SRT_Class As Label
    Friend WithEvents SRT_Type As Label
    Friend WithEvents SRT_Time As Label
    Friend WithEvents SRT_Name As Label
    Friend WithEvents SRT_ScanType As Label
    Friend WithEvents StarSystem1 As Label
    Friend WithEvents Land1 As Label
    Friend WithEvents Class1 As Label
    Friend WithEvents Type1 As Label
    Friend WithEvents Time1 As Label
    Friend WithEvents Name1 As Label
    Friend WithEvents ScanType1 As Label
    Friend WithEvents StarSystem2 As Label
    Friend WithEvents Land2 As Label
    Friend WithEvents Class2 As Label
    Friend WithEvents Type2 As Label
    Friend WithEvents Time2 As Label
    Friend WithEvents Name2 As Label
    Friend WithEvents ScanType2 As Label
    Friend WithEvents StarSystem4 As Label
    Friend WithEvents Land4 As Label
    Friend WithEvents Class4 As Label
    Friend WithEvents Type4 As Label
    Friend WithEvents Time4 As Label
End Class
