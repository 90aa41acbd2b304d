Partial Class Panel_Cargo
    Inherits System.Windows.Forms.Form

    Friend WithEvents MaterialQTY4 As System.Windows.Forms.Label
    Friend WithEvents Rarity4 As System.Windows.Forms.Label
    Friend WithEvents PIC_Rarity4 As System.Windows.Forms.PictureBox
    Friend WithEvents MatType4 As System.Windows.Forms.Label
    Friend WithEvents MaterialQTY3 As System.Windows.Forms.Label
    Friend WithEvents Rarity3 As System.Windows.Forms.Label
    Friend WithEvents PIC_Rarity3 As System.Windows.Forms.PictureBox
    Friend WithEvents MatType3 As System.Windows.Forms.Label
    Friend WithEvents MaterialQTY2 As System.Windows.Forms.Label
    Friend WithEvents Rarity2 As System.Windows.Forms.Label
    Friend WithEvents PIC_Rarity2 As System.Windows.Forms.PictureBox
    Friend WithEvents MatType2 As System.Windows.Forms.Label
    Friend WithEvents MaterialQTY1 As System.Windows.Forms.Label
    Friend WithEvents Rarity1 As System.Windows.Forms.Label
    Friend WithEvents PIC_Rarity1 As System.Windows.Forms.PictureBox
    Friend WithEvents SRT_Mat_Name As System.Windows.Forms.Label
    Friend WithEvents SRT_Mat_Rarity As System.Windows.Forms.Label
    Friend WithEvents SRT_Mat_Type As System.Windows.Forms.Label
    Friend WithEvents SRT_Mat_Qty As System.Windows.Forms.Label
    Friend WithEvents SB_Material As System.Windows.Forms.VScrollBar
    Friend WithEvents MatType1 As System.Windows.Forms.Label
    Friend WithEvents Material7 As System.Windows.Forms.Label
    Friend WithEvents Material6 As System.Windows.Forms.Label
    Friend WithEvents Material5 As System.Windows.Forms.Label
    Friend WithEvents Material4 As System.Windows.Forms.Label
    Friend WithEvents Material3 As System.Windows.Forms.Label
    Friend WithEvents Material2 As System.Windows.Forms.Label
    Friend WithEvents Material1 As System.Windows.Forms.Label
    Friend WithEvents Material_Highlight As System.Windows.Forms.Label
    Friend WithEvents Menu_Indicator As System.Windows.Forms.PictureBox
    Friend WithEvents BTN_Delete As System.Windows.Forms.PictureBox
End Class
