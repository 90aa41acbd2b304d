Partial Class Panel_Trade_Overview
    Inherits System.Windows.Forms.Form

    Friend WithEvents DES_Exports_TypeIcon As PictureBox
    Friend WithEvents DES_Exports_SRT_Stock As Label
    Friend WithEvents DES_Exports_SRT_Name As Label
    Friend WithEvents DES_Export_Stock10 As Label
    Friend WithEvents DES_Export_Stock9 As Label
    Friend WithEvents DES_Export_Stock8 As Label
    Friend WithEvents DES_Export_Stock7 As Label
    Friend WithEvents DES_Export_Stock6 As Label
    Friend WithEvents DES_Export_Stock5 As Label
    Friend WithEvents DES_Export_Stock4 As Label
    Friend WithEvents DES_Export_Stock3 As Label
    Friend WithEvents DES_Export_Stock2 As Label
    Friend WithEvents DES_Export_Stock1 As Label
    Friend WithEvents DES_Export_Balance10 As Label
    Friend WithEvents DES_Export_Price10 As Label
    Friend WithEvents DES_Export_Balance9 As Label
    Friend WithEvents DES_Export_Price9 As Label
    Friend WithEvents DES_Export_Balance8 As Label
    Friend WithEvents DES_Export_Price8 As Label
    Friend WithEvents DES_Export_Balance7 As Label
    Friend WithEvents DES_Export_Price7 As Label
    Friend WithEvents DES_Export_Balance6 As Label
    Friend WithEvents DES_Export_Price6 As Label
    Friend WithEvents DES_Export_Balance5 As Label
    Friend WithEvents DES_Export_Price5 As Label
    Friend WithEvents DES_Export_Balance4 As Label
    Friend WithEvents DES_Export_Price4 As Label
    Friend WithEvents DES_Export_Balance3 As Label
    Friend WithEvents DES_Export_Price3 As Label
End Class
