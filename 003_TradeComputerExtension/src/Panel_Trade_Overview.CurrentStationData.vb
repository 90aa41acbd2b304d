' Fills the current-station section of the trade overview from one row of the shared market table
' Ar_DBRegMarkets. Numeric codes in that row are looked up in Ar_DBType, Ar_DBEconomy,
' Ar_DBAllegiance and Ar_DBGoods, and state, government and security text is localized through
' CheckLang. A market ID of 0 blanks every field with placeholders. Option Strict Off lets the
' table's Object cells be compared with both strings and numbers and used as indices through late
' binding.
Option Strict Off

Imports System.IO

Partial Public Class Panel_Trade_Overview
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' An Integer parameter equal to Nothing means 0, so market ID 0 stands for "no market here"
	''' and takes the placeholder branch. The nine service picture boxes are treated as ordered
	''' slots that are filled from the left.
	''' </summary>
	Public Sub Show_POS_StationData(marketID As Integer)
		Dim Bmp As Bitmap = Nothing
		Dim ICOArray() As PictureBox = {POS_PIC_Service1, POS_PIC_Service2, POS_PIC_Service3, POS_PIC_Service4, POS_PIC_Service5, POS_PIC_Service6, POS_PIC_Service7, POS_PIC_Service8, POS_PIC_Service9}

		If Not marketID = Nothing Then
			' DBNull cells are overwritten in the shared array itself, not in a copy. This lets
			' the later comparisons with "" and with 1 work, and the cleaned values stay in place
			' for later calls.
			If IsDBNull(Ar_DBRegMarkets(marketID, 22)) Then Ar_DBRegMarkets(marketID, 22) = ""
			If IsDBNull(Ar_DBRegMarkets(marketID, 26)) Then Ar_DBRegMarkets(marketID, 26) = ""
			If IsDBNull(Ar_DBRegMarkets(marketID, 27)) Then Ar_DBRegMarkets(marketID, 27) = ""
			If IsDBNull(Ar_DBRegMarkets(marketID, 28)) Then Ar_DBRegMarkets(marketID, 28) = ""
			If IsDBNull(Ar_DBRegMarkets(marketID, 29)) Then Ar_DBRegMarkets(marketID, 29) = ""
			If IsDBNull(Ar_DBRegMarkets(marketID, 30)) Then Ar_DBRegMarkets(marketID, 30) = ""
			If IsDBNull(Ar_DBRegMarkets(marketID, 31)) Then Ar_DBRegMarkets(marketID, 31) = 0

			' Labels read "&" as a mnemonic prefix, so each ampersand is doubled to display it
			' literally.
			POS_Market.Text = Replace(Ar_DBRegMarkets(marketID, 2), "&", "&&")

			' Type code 0 means the station type is unknown. A nonzero code selects both the type
			' name and the image file named after the code, for example GFX\Stations\5.jpg.
			If Ar_DBRegMarkets(marketID, 12) <> 0 Then
				POS_MarketType.Text = Ar_DBType(Ar_DBRegMarkets(marketID, 12), 2)
				If Not File.Exists(MD_VELRELIN_Vars.AppPath & "\GFX\Stations\" & Ar_DBRegMarkets(marketID, 12) & ".jpg") Then
					POS_PIC_Station.Image = Nothing
				Else
					Bmp = DirectCast(Image.FromFile((MD_VELRELIN_Vars.AppPath & "\GFX\Stations\" & Ar_DBRegMarkets(marketID, 12) & ".jpg").Replace("\"c, IO.Path.DirectorySeparatorChar)), Bitmap)
					' The control gets its own new Bitmap built from the loaded image rather than
					' the loaded image object itself.
					POS_PIC_Station.Image = New Bitmap(Bmp)
				End If
			Else
				Bmp = My.Resources.Unknown
				POS_PIC_Station.Image = New Bitmap(Bmp)
				POS_MarketType.Text = MD_VELRELIN_Vars.CL_Unknown
			End If

			POS_Value_StarSystem.Text = Ar_DBRegMarkets(marketID, 4)

			' The back colour is reset first because economy code 12 tints it, and otherwise the
			' tint would remain after switching to another market.
			POS_Value_PEconomy.BackColor = Color.Black
			' Economy codes 1 to 13 each select an icon, and only code 12 also changes the label
			' background. Code 0 shows "None" with the minus icon.
			If Ar_DBRegMarkets(marketID, 7) <> 0 Then
				POS_Value_PEconomy.Text = Ar_DBEconomy(Ar_DBRegMarkets(marketID, 7), 2)
				If Ar_DBRegMarkets(marketID, 7) = 1 Then Bmp = My.Resources.Eco_Agriculture
				If Ar_DBRegMarkets(marketID, 7) = 2 Then Bmp = My.Resources.Eco_Extraction
				If Ar_DBRegMarkets(marketID, 7) = 3 Then Bmp = My.Resources.Eco_HighTech
				If Ar_DBRegMarkets(marketID, 7) = 4 Then Bmp = My.Resources.Eco_Industry
				If Ar_DBRegMarkets(marketID, 7) = 5 Then Bmp = My.Resources.Eco_Military
				If Ar_DBRegMarkets(marketID, 7) = 6 Then Bmp = My.Resources.Eco_Refinery
				If Ar_DBRegMarkets(marketID, 7) = 7 Then Bmp = My.Resources.Eco_Service
				If Ar_DBRegMarkets(marketID, 7) = 8 Then Bmp = My.Resources.Eco_Terraforming
				If Ar_DBRegMarkets(marketID, 7) = 9 Then Bmp = My.Resources.Eco_Tourism
				If Ar_DBRegMarkets(marketID, 7) = 10 Then Bmp = My.Resources.Eco_Colony
				If Ar_DBRegMarkets(marketID, 7) = 11 Then Bmp = My.Resources.Eco_Rescue
				If Ar_DBRegMarkets(marketID, 7) = 12 Then
					POS_Value_PEconomy.BackColor = Color.LightSteelBlue
					Bmp = My.Resources.Service_Repair
				End If
				If Ar_DBRegMarkets(marketID, 7) = 13 Then Bmp = My.Resources.Eco_Damaged
			Else
				POS_Value_PEconomy.Text = MD_VELRELIN_Vars.CL_None
				Bmp = My.Resources.ICO_Minus_off
			End If
			POS_PIC_PEconomy.Image = New Bitmap(Bmp)

			' The secondary economy in column 8 follows exactly the same mapping as the primary
			' economy in column 7.
			POS_Value_SEconomy.BackColor = Color.Black
			If Ar_DBRegMarkets(marketID, 8) <> 0 Then
				POS_Value_SEconomy.Text = Ar_DBEconomy(Ar_DBRegMarkets(marketID, 8), 2)
				If Ar_DBRegMarkets(marketID, 8) = 1 Then Bmp = My.Resources.Eco_Agriculture
				If Ar_DBRegMarkets(marketID, 8) = 2 Then Bmp = My.Resources.Eco_Extraction
				If Ar_DBRegMarkets(marketID, 8) = 3 Then Bmp = My.Resources.Eco_HighTech
				If Ar_DBRegMarkets(marketID, 8) = 4 Then Bmp = My.Resources.Eco_Industry
				If Ar_DBRegMarkets(marketID, 8) = 5 Then Bmp = My.Resources.Eco_Military
				If Ar_DBRegMarkets(marketID, 8) = 6 Then Bmp = My.Resources.Eco_Refinery
				If Ar_DBRegMarkets(marketID, 8) = 7 Then Bmp = My.Resources.Eco_Service
				If Ar_DBRegMarkets(marketID, 8) = 8 Then Bmp = My.Resources.Eco_Terraforming
				If Ar_DBRegMarkets(marketID, 8) = 9 Then Bmp = My.Resources.Eco_Tourism
				If Ar_DBRegMarkets(marketID, 8) = 10 Then Bmp = My.Resources.Eco_Colony
				If Ar_DBRegMarkets(marketID, 8) = 11 Then Bmp = My.Resources.Eco_Rescue
				If Ar_DBRegMarkets(marketID, 8) = 12 Then
					POS_Value_SEconomy.BackColor = Color.LightSteelBlue
					Bmp = My.Resources.Service_Repair
				End If
				If Ar_DBRegMarkets(marketID, 8) = 13 Then Bmp = My.Resources.Eco_Damaged
			Else
				POS_Value_SEconomy.Text = MD_VELRELIN_Vars.CL_None
				Bmp = My.Resources.ICO_Minus_off
			End If
			POS_PIC_SEconomy.Image = New Bitmap(Bmp)

			POS_Value_Allegiance.Text = Ar_DBAllegiance(Ar_DBRegMarkets(marketID, 6), 2)
			POS_PIC_Allegiance.Image = GFX_AllegianceTypes(Ar_DBRegMarkets(marketID, 6))

			' The faction's state is only examined when a faction name exists. No faction gives
			' NoData for both fields, and a faction without a state gives None.
			If Ar_DBRegMarkets(marketID, 26) = "" Then
				POS_Value_Faction.Text = MD_VELRELIN_Vars.CL_NoData
				POS_Value_State.Text = MD_VELRELIN_Vars.CL_NoData
			Else
				POS_Value_Faction.Text = Replace(Ar_DBRegMarkets(marketID, 26), "&", "&&")
				If Ar_DBRegMarkets(marketID, 27) = "" Then
					POS_Value_State.Text = MD_VELRELIN_Vars.CL_None
				Else
					POS_Value_State.Text = MD_VELRELIN_Functions.CheckLang(Ar_DBRegMarkets(marketID, 27))
				End If
			End If

			If Ar_DBRegMarkets(marketID, 28) = "" Then
				POS_Value_Government.Text = MD_VELRELIN_Vars.CL_NoData
			Else
				POS_Value_Government.Text = MD_VELRELIN_Functions.CheckLang(Ar_DBRegMarkets(marketID, 28))
			End If

			' An empty security value is shown in red as unknown. Any other value is localized and
			' takes the low-security icon unless it is exactly MEDIUM, HIGH or ANARCHY.
			If Ar_DBRegMarkets(marketID, 29) = "" Then
				POS_Value_Security.ForeColor = Color.Red
				POS_Value_Security.Text = MD_VELRELIN_Vars.CL_Unknown
				Bmp = My.Resources.Security_Unknown
			Else
				POS_Value_Security.ForeColor = MD_VELRELIN_Vars.VELRELIN_Color
				POS_Value_Security.Text = MD_VELRELIN_Functions.CheckLang(Ar_DBRegMarkets(marketID, 29))
				Bmp = My.Resources.Security_Low
				If Ar_DBRegMarkets(marketID, 29) = "MEDIUM" Then Bmp = My.Resources.Security_Med
				If Ar_DBRegMarkets(marketID, 29) = "HIGH" Then Bmp = My.Resources.Security_High
				If Ar_DBRegMarkets(marketID, 29) = "ANARCHY" Then Bmp = My.Resources.Security_Anarchy
			End If
			' Unlike the other pictures, this one is assigned the resource bitmap directly without
			' copying it.
			POS_PIC_Security.Image = Bmp

			' A star distance of 0 for the market's system (column 3) is read as being in the
			' current system. In that case, column 9 is shown in ls, so 1234567 becomes "1,234,567
			' ls". Otherwise the system distance is shown in ly.
			If Ar_StarDistance(Ar_DBRegMarkets(marketID, 3)) = 0 Then
				POS_Value_Distance.Text = Format(Ar_DBRegMarkets(marketID, 9), "#,###,###") & " " & MD_VELRELIN_Vars.CL_ls
			Else
				POS_Value_Distance.Text = Ar_StarDistance(Ar_DBRegMarkets(marketID, 3)) & " " & MD_VELRELIN_Vars.CL_ly
			End If

			' Column 10 holds an OLE Automation date, which FromOADate converts before column 11
			' is appended. Zero means no update data, and a primary economy of 0 shows None even
			' when a date exists.
			If Ar_DBRegMarkets(marketID, 10) = 0 Then
				POS_Value_LastUpdate.Text = MD_VELRELIN_Vars.CL_NoData
			Else
				If Ar_DBRegMarkets(marketID, 7) = 0 Then
					POS_Value_LastUpdate.Text = MD_VELRELIN_Vars.CL_None
				Else
					POS_Value_LastUpdate.Text = DateTime.FromOADate(Ar_DBRegMarkets(marketID, 10)) & " - " & Ar_DBRegMarkets(marketID, 11)
				End If
			End If

			' The third column of the type table holds the landing pad size as S, M or L. Any
			' other value leaves the previous pad text in place.
			If Ar_DBType(Ar_DBRegMarkets(marketID, 12), 3) = "S" Then POS_Value_Pad.Text = MD_VELRELIN_Functions.CheckLang("SMALL")
			If Ar_DBType(Ar_DBRegMarkets(marketID, 12), 3) = "M" Then POS_Value_Pad.Text = MD_VELRELIN_Functions.CheckLang("MEDIUM")
			If Ar_DBType(Ar_DBRegMarkets(marketID, 12), 3) = "L" Then POS_Value_Pad.Text = MD_VELRELIN_Functions.CheckLang("LARGE")

			' ICO_Count is the next free slot. Every slot is hidden first so that icons from a
			' previously shown market do not remain.
			Dim ICO_Count As Integer = 0
			For i As Integer = 0 To 8
				ICOArray(i).Visible = False
			Next

			' Services are packed left to right in a fixed order: refuel, repair, rearm,
			' outfitting, shipyard, black market, broker, tech broker, material broker. For
			' example, a station with only repair and shipyard shows repair in slot 0 and shipyard
			' in slot 1. There are nine flags for nine slots, so ICO_Count never goes past index
			' 8.
			If Ar_DBRegMarkets(marketID, 13) = 1 Then
				Bmp = My.Resources.Service_Refuel
				ICOArray(ICO_Count).Image = Bmp
				ICOArray(ICO_Count).BackColor = Color.Black
				ICOArray(ICO_Count).Visible = True
				Panel_ToolTip.SetToolTip(ICOArray(ICO_Count), MD_VELRELIN_Vars.CL_Refuel)
				ICO_Count += 1
			End If

			If Ar_DBRegMarkets(marketID, 15) = 1 Then
				Bmp = My.Resources.Service_Repair
				ICOArray(ICO_Count).Image = Bmp
				ICOArray(ICO_Count).BackColor = Color.Black
				ICOArray(ICO_Count).Visible = True
				Panel_ToolTip.SetToolTip(ICOArray(ICO_Count), MD_VELRELIN_Vars.CL_Repair)
				ICO_Count += 1
			End If

			If Ar_DBRegMarkets(marketID, 14) = 1 Then
				Bmp = My.Resources.Service_Rearm
				ICOArray(ICO_Count).Image = Bmp
				ICOArray(ICO_Count).BackColor = Color.Black
				ICOArray(ICO_Count).Visible = True
				Panel_ToolTip.SetToolTip(ICOArray(ICO_Count), MD_VELRELIN_Vars.CL_Rearm)
				ICO_Count += 1
			End If

			' Outfitting is the only service icon drawn on a silver background.
			If Ar_DBRegMarkets(marketID, 16) = 1 Then
				Bmp = My.Resources.Service_Outfit
				ICOArray(ICO_Count).Image = Bmp
				ICOArray(ICO_Count).BackColor = Color.Silver
				ICOArray(ICO_Count).Visible = True
				Panel_ToolTip.SetToolTip(ICOArray(ICO_Count), MD_VELRELIN_Vars.CL_Outfit)
				ICO_Count += 1
			End If

			If Ar_DBRegMarkets(marketID, 17) = 1 Then
				Bmp = My.Resources.Shipyard_dark
				ICOArray(ICO_Count).Image = Bmp
				ICOArray(ICO_Count).BackColor = Color.Black
				ICOArray(ICO_Count).Visible = True
				Panel_ToolTip.SetToolTip(ICOArray(ICO_Count), MD_VELRELIN_Vars.CL_Shipyard)
				ICO_Count += 1
			End If

			If Ar_DBRegMarkets(marketID, 18) = 1 Then
				Bmp = My.Resources.Service_BMarket
				ICOArray(ICO_Count).Image = Bmp
				ICOArray(ICO_Count).BackColor = Color.Black
				ICOArray(ICO_Count).Visible = True
				Panel_ToolTip.SetToolTip(ICOArray(ICO_Count), MD_VELRELIN_Vars.CL_BMarket)
				ICO_Count += 1
			End If

			' The broker flag in column 31 was normalized from DBNull to 0 above, so this
			' comparison always has a number to compare.
			If Ar_DBRegMarkets(marketID, 31) = 1 Then
				Bmp = My.Resources.Service_Broker
				ICOArray(ICO_Count).Image = Bmp
				ICOArray(ICO_Count).BackColor = Color.Black
				ICOArray(ICO_Count).Visible = True
				Panel_ToolTip.SetToolTip(ICOArray(ICO_Count), MD_VELRELIN_Vars.CL_Broker)
				ICO_Count += 1
			End If

			' The tech and material broker columns count as present for any nonzero value, not
			' only for 1.
			If Ar_DBRegMarkets(marketID, 35) <> 0 Then
				Bmp = My.Resources.Service_TBroker
				ICOArray(ICO_Count).Image = Bmp
				ICOArray(ICO_Count).BackColor = Color.Black
				ICOArray(ICO_Count).Visible = True
				Panel_ToolTip.SetToolTip(ICOArray(ICO_Count), MD_VELRELIN_Vars.CL_TechBroker)
				ICO_Count += 1
			End If

			If Ar_DBRegMarkets(marketID, 36) <> 0 Then
				Bmp = My.Resources.Service_MBroker
				ICOArray(ICO_Count).Image = Bmp
				ICOArray(ICO_Count).BackColor = Color.Black
				ICOArray(ICO_Count).Visible = True
				Panel_ToolTip.SetToolTip(ICOArray(ICO_Count), MD_VELRELIN_Vars.CL_MatBroker)
				ICO_Count += 1
			End If

			' Column 37 is a comma-separated list of numeric good IDs. Each one is converted with
			' CLng and resolved to a good name, and the names are joined with carriage returns
			' into the tooltip of the illegal-goods icon.
			If Ar_DBRegMarkets(marketID, 37) <> "" Then
				Dim items() As String, Illegal_Items As String

				items = Ar_DBRegMarkets(marketID, 37).ToString.Split(CChar(","))
				Illegal_Items = ""
				For i As Integer = 0 To items.Length - 1
					For k As Integer = 1 To AzGoods
						Dim IllegalGoodID As Long = CLng(items(i))

						' IDs above AzGoods are matched against goods column 5, and all others
						' against column 1. For example, with AzGoods = 100, "3,150" finds good 3
						' by column 1 and good 150 by column 5.
						If IllegalGoodID > MD_VELRELIN_Vars.AzGoods Then
							If Ar_DBGoods(k, 5) = IllegalGoodID Then
								If Illegal_Items = "" Then
									Illegal_Items = Ar_DBGoods(k, 2)
								Else
									Illegal_Items = Illegal_Items & vbCr & Ar_DBGoods(k, 2)
								End If
								' Exit For leaves only the inner goods scan after the first match,
								' so each listed ID adds at most one name.
								Exit For
							End If
						Else
							If Ar_DBGoods(k, 1) = IllegalGoodID Then
								If Illegal_Items = "" Then
									Illegal_Items = Ar_DBGoods(k, 2)
								Else
									Illegal_Items = Illegal_Items & vbCr & Ar_DBGoods(k, 2)
								End If
								Exit For
							End If
						End If
					Next
				Next

				Panel_ToolTip.SetToolTip(POS_Pic_Illegal, Illegal_Items)
				POS_Pic_Illegal.Visible = True
			Else
				POS_Pic_Illegal.Visible = False
			End If
		Else
			' With no market, every picture and slot 0 show the minus placeholder, each as a
			' separate copy, and all text fields show NoData.
			POS_Market.Text = MD_VELRELIN_Functions.CheckLang("NO TRADE MARKET AT YOUR POSITON")
			Bmp = My.Resources.ICO_Minus_off

			For i As Integer = 0 To 8
				ICOArray(i).Visible = False
			Next

			POS_PIC_Station.Image = New Bitmap(Bmp)
			POS_PIC_Allegiance.Image = New Bitmap(Bmp)
			POS_PIC_PEconomy.Image = New Bitmap(Bmp)
			POS_PIC_SEconomy.Image = New Bitmap(Bmp)
			POS_PIC_Security.Image = New Bitmap(Bmp)
			ICOArray(0).Image = New Bitmap(Bmp)
			ICOArray(0).Visible = True
			POS_MarketType.Text = MD_VELRELIN_Vars.CL_NoData
			POS_Value_Allegiance.Text = MD_VELRELIN_Vars.CL_NoData
			POS_Value_StarSystem.Text = MD_VELRELIN_Vars.CL_NoData
			POS_Value_Distance.Text = MD_VELRELIN_Vars.CL_NoData
			POS_Value_Pad.Text = MD_VELRELIN_Vars.CL_NoData
			POS_Value_Allegiance.Text = MD_VELRELIN_Vars.CL_NoData
			POS_Value_PEconomy.Text = MD_VELRELIN_Vars.CL_NoData
			POS_Value_SEconomy.Text = MD_VELRELIN_Vars.CL_NoData
			POS_Value_Security.Text = MD_VELRELIN_Vars.CL_NoData
			POS_Value_Faction.Text = MD_VELRELIN_Vars.CL_NoData
			POS_Value_State.Text = MD_VELRELIN_Vars.CL_NoData
			POS_Value_Government.Text = MD_VELRELIN_Vars.CL_NoData
			POS_Value_LastUpdate.Text = MD_VELRELIN_Vars.CL_NoData
			POS_Pic_Illegal.Visible = False
		End If
	End Sub
End Class
