Partial Class Panel_Scan
    Inherits System.Windows.Forms.Form

    Friend WithEvents Name4 As Label
    Friend WithEvents ScanType4 As Label
    Friend WithEvents StarSystem3 As Label
    Friend WithEvents Land3 As Label
    Friend WithEvents Class3 As Label
    Friend WithEvents Type3 As Label
    Friend WithEvents Time3 As Label
    Friend WithEvents Name3 As Label
    Friend WithEvents ScanType3 As Label
    Friend WithEvents StarSystem5 As Label
    Friend WithEvents Land5 As Label
    Friend WithEvents Class5 As Label
    Friend WithEvents Type5 As Label
    Friend WithEvents Time5 As Label
    Friend WithEvents Name5 As Label
    Friend WithEvents ScanType5 As Label
    Friend WithEvents Back1 As Label
    Friend WithEvents Back2 As Label
    Friend WithEvents Back3 As Label
    Friend WithEvents Back4 As Label
    Friend WithEvents Back5 As Label
    Friend WithEvents SB_Objects As VScrollBar
    Friend WithEvents Label96 As Label
    Friend WithEvents TXT_ObjectDetails As Label
    Friend WithEvents PIC_Object As PictureBox
    Friend WithEvents Carto_BG As Label
    Friend WithEvents TXT_ImageMissing As Label
    Friend WithEvents BTN_ImageData As Label
    Friend WithEvents Label45 As Label
    Friend WithEvents Panel_BodyData As Panel
    Friend WithEvents Element0 As Label
    Friend WithEvents TXT_Composition As Label
End Class
