' Sizes the commodity scroll bar from whichever goods array is shown and resets its position, with
' Saving held True throughout.
Partial Public Class Panel_Commodities
    Inherits System.Windows.Forms.Form

	Public Sub Setup_PriceList()
		Saving = True
		SB_Commodities.Visible = True

		If DisplayAllGoods Then
			' An upper bound of 30 gives Maximum 10; bounds of 20 or less disable scrolling.
			If UBound(Ar_MarketGoods) > 20 Then
				SB_Commodities.Maximum = UBound(Ar_MarketGoods) - 20
				If SB_Commodities.Maximum < 0 Then
					SB_Commodities.Maximum = 0
				End If
				SB_Commodities.Enabled = True
			Else
				SB_Commodities.Maximum = 0
				SB_Commodities.Enabled = False
			End If
		Else
			' The same rule applies when DisplayAllGoods is False.
			If UBound(Ar_MarketMinGoods) > 20 Then
				SB_Commodities.Maximum = UBound(Ar_MarketMinGoods) - 20
				If SB_Commodities.Maximum < 0 Then
					SB_Commodities.Maximum = 0
				End If
				SB_Commodities.Enabled = True
			Else
				SB_Commodities.Maximum = 0
				SB_Commodities.Enabled = False
			End If
		End If

		' Resetting to 0 keeps Value within the new Maximum.
		SB_Commodities.Value = 0
		Saving = False

	End Sub

End Class
