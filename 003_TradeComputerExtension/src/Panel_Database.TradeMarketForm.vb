' Three routines prepare and cancel the trade market entry form, all working on the same shared
' state. That state is the Value_Market text fields, the Has service flags and the picture boxes.
' FRM_TradeMarket_New fills every field with a prompt or a zero. FRM_TradeMarket_Modify blanks the
' fields instead, so values loaded afterwards start from empty text. Both set every service flag
' and service picture the same way, and both end by passing the name field to TB_SetPosition.
' FRM_TradeMarket_Abort leaves field text untouched and only hides the helper controls and
' restores colours.
Partial Public Class Panel_Database
    Inherits System.Windows.Forms.Form

#Region " >> VELRELIN Commander << "
    ''' <summary>
    ''' Starting values for a new market: text fields get a prompt string and numeric fields get
    ''' "0", so no field is empty.
    ''' </summary>
    Public Sub FRM_TradeMarket_New()
        'Default values

        Value_MarketName.Text = CL_EnterName
        Value_MarketVisits.Text = "0"

        Value_MarketSystem.Text = CL_EnterName
        Value_MarketSectorID.Text = "0"

        ' Choice fields show CL_Select, a space, and a category word, such as CL_Select & " " &
        ' CL_Type. Allegiance uses CL_SuperPower and state uses CL_State.
        Value_MarketType.Text = CL_Select & " " & CL_Type
        Value_MarketDistance.Text = "0"

        Value_MarketPEco.Text = CL_Select & " " & CL_Type
        Value_MarketSEco.Text = CL_Select & " " & CL_Type
        Value_MarketRare.Text = CL_None
        Value_MarketState.Text = CL_Select & " " & CL_State

        ' All ten service flags start True, including HasPlanet. Modify sets HasPlanet False
        ' instead.
        HasRefuel = True
        HasRepair = True
        HasRearm = True
        HasOutfit = True
        HasShipyard = True
        HasBMarket = True
        HasBroker = True
        HasPlanet = True
        HasTBroker = True
        HasMBroker = True

        ' Each service picture is reset to its resource image. Only outfitting also has its
        ' background colour set, to silver.
        PIC_Refuel.Image = My.Resources.Service_Refuel
        PIC_Repair.Image = My.Resources.Service_Repair
        PIC_Rearm.Image = My.Resources.Service_Rearm
        PIC_Outiftting.Image = My.Resources.Service_Outfit
        PIC_Outiftting.BackColor = Color.Silver
        PIC_Shipyard.Image = My.Resources.Shipyard_dark
        PIC_BlackMarket.Image = My.Resources.Service_BMarket
        PIC_Broker.Image = My.Resources.Service_Broker
        PIC_TBroker.Image = My.Resources.Service_TBroker
        PIC_MBroker.Image = My.Resources.Service_MBroker

        Value_MarketAllegiance.Text = CL_Select & " " & CL_SuperPower
        Value_MarketFaction.Text = CL_EnterName
        Value_MarketGov.Text = CL_Select & " " & CL_Type
        Value_MarketPlanet.Text = CL_EnterName
        Value_MarketRadius.Text = "0"
        Value_MarketLatitude.Text = "0"
        Value_MarketLongitude.Text = "0"
        ' The type, allegiance and economy pictures show the Unknown image until a value is
        ' chosen. The rare picture uses ICO_Minus_off, alongside the CL_None text above.
        PIC_MarketType.Image = My.Resources.Unknown
        PIC_MarketAllegiance.Image = My.Resources.Unknown
        PIC_MarketEconomy.Image = My.Resources.Unknown
        PIC_MarketRare.Image = My.Resources.ICO_Minus_off

        ' The planet cover is hidden here and in Modify, even though HasPlanet differs between the
        ' two.
        Market_PlanetCover.Visible = False

        ' Called last, once every field holds its starting text, with the name field as its
        ' argument.
        TB_SetPosition(Value_MarketName)

    End Sub

    ''' <summary>
    ''' Unlike New, every field except the name is set to "" rather than to a prompt or "0". The
    ''' name still shows the CL_EnterName prompt.
    ''' </summary>
    Public Sub FRM_TradeMarket_Modify()

        Value_MarketName.Text = CL_EnterName
        Value_MarketVisits.Text = ""


        Value_MarketSystem.Text = ""
        Value_MarketSectorID.Text = ""

        Value_MarketType.Text = ""
        Value_MarketDistance.Text = ""

        Value_MarketPEco.Text = ""
        Value_MarketSEco.Text = ""
        Value_MarketRare.Text = ""


        HasRefuel = True
        HasRepair = True
        HasRearm = True
        HasOutfit = True
        HasShipyard = True
        HasBMarket = True
        HasBroker = True
        HasTBroker = True
        HasMBroker = True
        ' Only flag that differs from New: HasPlanet starts False here, while the other nine stay
        ' True.
        HasPlanet = False

        PIC_Refuel.Image = My.Resources.Service_Refuel
        PIC_Repair.Image = My.Resources.Service_Repair
        PIC_Rearm.Image = My.Resources.Service_Rearm
        PIC_Outiftting.Image = My.Resources.Service_Outfit
        PIC_Outiftting.BackColor = Color.Silver
        PIC_Shipyard.Image = My.Resources.Shipyard_dark
        PIC_BlackMarket.Image = My.Resources.Service_BMarket
        PIC_Broker.Image = My.Resources.Service_Broker
        PIC_TBroker.Image = My.Resources.Service_TBroker
        PIC_MBroker.Image = My.Resources.Service_MBroker

        Value_MarketAllegiance.Text = ""
        Value_MarketFaction.Text = ""
        Value_MarketState.Text = ""
        Value_MarketGov.Text = ""
        Value_MarketPlanet.Text = ""
        Value_MarketRadius.Text = ""
        Value_MarketLatitude.Text = ""
        Value_MarketLongitude.Text = ""
        PIC_MarketType.Image = My.Resources.Unknown
        PIC_MarketAllegiance.Image = My.Resources.Unknown
        PIC_MarketEconomy.Image = My.Resources.Unknown
        ' The rare picture gets Unknown here, where New uses ICO_Minus_off.
        PIC_MarketRare.Image = My.Resources.Unknown

        Market_PlanetCover.Visible = False

        ' Same final call as New, so both setup paths end with the name field passed to
        ' TB_SetPosition.
        TB_SetPosition(Value_MarketName)
    End Sub

    ''' <summary>
    ''' Cancels the current edit without touching any field's text. It first hides the LB_Data list,
    ''' the TB_Data box and the market types panel, then restores field colours.
    ''' </summary>
    Public Sub FRM_TradeMarket_Abort()

        LB_Data.Visible = False
        TB_Data.Visible = False

        FRM_MarketTypes.Visible = False

        ' Only fields still showing the highlight colour VELRELIN_Color go back to VELRELIN_Color_Dark with
        ' white text. Any other colour is left alone, and no field's text is changed.
        If Value_MarketName.BackColor = VELRELIN_Color Then
            Value_MarketName.BackColor = VELRELIN_Color_Dark
            Value_MarketName.ForeColor = Color.White
        End If
        If Value_MarketVisits.BackColor = VELRELIN_Color Then
            Value_MarketVisits.BackColor = VELRELIN_Color_Dark
            Value_MarketVisits.ForeColor = Color.White
        End If
        If Value_MarketSystem.BackColor = VELRELIN_Color Then
            Value_MarketSystem.BackColor = VELRELIN_Color_Dark
            Value_MarketSystem.ForeColor = Color.White
        End If
        If Value_MarketSectorID.BackColor = VELRELIN_Color Then
            Value_MarketSectorID.BackColor = VELRELIN_Color_Dark
            Value_MarketSectorID.ForeColor = Color.White
        End If
        If Value_MarketType.BackColor = VELRELIN_Color Then
            Value_MarketType.BackColor = VELRELIN_Color_Dark
            Value_MarketType.ForeColor = Color.White
        End If
        If Value_MarketDistance.BackColor = VELRELIN_Color Then
            Value_MarketDistance.BackColor = VELRELIN_Color_Dark
            Value_MarketDistance.ForeColor = Color.White
        End If
        If Value_MarketPEco.BackColor = VELRELIN_Color Then
            Value_MarketPEco.BackColor = VELRELIN_Color_Dark
            Value_MarketPEco.ForeColor = Color.White
        End If
        If Value_MarketSEco.BackColor = VELRELIN_Color Then
            Value_MarketSEco.BackColor = VELRELIN_Color_Dark
            Value_MarketSEco.ForeColor = Color.White
        End If
        If Value_MarketRare.BackColor = VELRELIN_Color Then
            Value_MarketRare.BackColor = VELRELIN_Color_Dark
            Value_MarketRare.ForeColor = Color.White
        End If
        If Value_MarketAllegiance.BackColor = VELRELIN_Color Then
            Value_MarketAllegiance.BackColor = VELRELIN_Color_Dark
            Value_MarketAllegiance.ForeColor = Color.White
        End If
        If Value_MarketFaction.BackColor = VELRELIN_Color Then
            Value_MarketFaction.BackColor = VELRELIN_Color_Dark
            Value_MarketFaction.ForeColor = Color.White
        End If
        If Value_MarketState.BackColor = VELRELIN_Color Then
            Value_MarketState.BackColor = VELRELIN_Color_Dark
            Value_MarketState.ForeColor = Color.White
        End If
        If Value_MarketGov.BackColor = VELRELIN_Color Then
            Value_MarketGov.BackColor = VELRELIN_Color_Dark
            Value_MarketGov.ForeColor = Color.White
        End If
        If Value_MarketPlanet.BackColor = VELRELIN_Color Then
            Value_MarketPlanet.BackColor = VELRELIN_Color_Dark
            Value_MarketPlanet.ForeColor = Color.White
        End If
        If Value_MarketRadius.BackColor = VELRELIN_Color Then
            Value_MarketRadius.BackColor = VELRELIN_Color_Dark
            Value_MarketRadius.ForeColor = Color.White
        End If
        If Value_MarketLatitude.BackColor = VELRELIN_Color Then
            Value_MarketLatitude.BackColor = VELRELIN_Color_Dark
            Value_MarketLatitude.ForeColor = Color.White
        End If
        If Value_MarketLongitude.BackColor = VELRELIN_Color Then
            Value_MarketLongitude.BackColor = VELRELIN_Color_Dark
            Value_MarketLongitude.ForeColor = Color.White
        End If

        ' The highlight marker is hidden after the colours are reset. Refresh then repaints the
        ' form at once, so the restored colours and hidden controls all appear together.
        PIC_Highlight.Visible = False
        Refresh()

    End Sub
#End Region


End Class
