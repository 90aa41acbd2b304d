Partial Class Panel_Shopping
    Inherits System.Windows.Forms.Form

    Friend WithEvents SLOC_Price4 As Label
    Friend WithEvents SLOC_Location4 As Label
    Friend WithEvents SLOC_Icon3 As PictureBox
    Friend WithEvents SLOC_DistanceLS3 As Label
    Friend WithEvents SLOC_DistanceLY3 As Label
    Friend WithEvents SLOC_Price3 As Label
    Friend WithEvents SLOC_Location3 As Label
    Friend WithEvents SLOC_Icon2 As PictureBox
    Friend WithEvents SLOC_DistanceLS2 As Label
    Friend WithEvents SLOC_DistanceLY2 As Label
    Friend WithEvents SLOC_Price2 As Label
    Friend WithEvents SLOC_Location2 As Label
    Friend WithEvents SLOC_Icon1 As PictureBox
    Friend WithEvents SLOC_DistanceLS1 As Label
    Friend WithEvents SLOC_DistanceLY1 As Label
    Friend WithEvents SLOC_Price1 As Label
    Friend WithEvents SB_SLOC As VScrollBar
    Friend WithEvents SLOC_Location1 As Label
    Friend WithEvents Panel_ToolTip As ToolTip
    Friend WithEvents ListBox As ListBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents FRM_Select As Panel
    Friend WithEvents SHOP_Highlight As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents SLOC_Highlight As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents BTN_Save As Label
    Friend WithEvents BTN_Clear As Label
    Friend WithEvents BTN_Load As Label
    Friend WithEvents BTN_Update As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents PIC_Wait As PictureBox
    Friend WithEvents SRT_LocDate As Label
    Friend WithEvents TB_ItemCount As TextBox
End Class
