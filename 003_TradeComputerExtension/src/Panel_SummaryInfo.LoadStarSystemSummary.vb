Partial Public Class Panel_SummaryInfo
    Inherits System.Windows.Forms.Form

    '                                Form Controls

    Private Sub Panel_Main_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The owner is chosen from ClassicUI here only, so the panel follows whichever main window
        ' is active when it loads.
        If ClassicUI Then 'Exist in only one place to prevent switching issues
            MyBase.Owner = Panel_Classic
        Else
            MyBase.Owner = Panel_MainUI
        End If

        'setup form based on preferences
        Setup_Panel(Me, 26, False, 0)
        ChangeColor(Me)

        ' Cached once at load and appended to the summary title for each system.
        CL_Summary = CheckLang("SUMMARY")

        ' The flag is set before the label text is filled in. Code reading it may find the form
        ' loaded while the labels still hold their design-time text.
        PanelState.SummaryInfo_Loaded = True

        'Now set text of all controls based upon Language choice

        TXT_Atmosphere.Text = CL_Atmosphere              '"ATMOSPHERE"
        TXT_BodyCount.Text = CheckLang("PLANETS") & " " & CL_Recorded '"PLANETS RECORDED"  
        TXT_BestSell.Text = CheckLang("BEST SELL") '"BEST SELL"
        TXT_BestBuy.Text = CheckLang("BEST BUY") '"BEST BUY"
        TXT_Diameter.Text = CheckLang("DIAMETER") '"DIAMETER"  
        TXT_EarthMasses.Text = CheckLang("EARTH MASSES") '"EARTH MASSES"  
        TXT_Gravity.Text = CheckLang("GRAVITY") '"GRAVITY"  
        TXT_Landable.Text = CL_Landable '"LANDABLE" 
        TXT_LastUpdate.Text = CL_LastUpdate '"LAST UPDATE" 
        TXT_Latitude.Text = CheckLang("LATITUDE") '"LATITUDE"  
        TXT_LocDistance.Text = CheckLang("FROM ENTRY POINT") '"FROM ENTRY POINT"
        TXT_LocLastVisit.Text = CL_LastVisit '"LAST VISIT"
        TXT_LocPlanetary.Text = CheckLang("PLANETARY") '"PLANETARY"
        TXT_LocPlanetName.Text = CheckLang("PLANET NAME") '"PLANET NAME"
        TXT_LocType.Text = CheckLang("LOCATION TYPE") '"LOCATION TYPE"
        TXT_LocVisits.Text = CL_Visits    '"VISITS"
        TXT_Longitude.Text = CheckLang("LONGITUDE") '"LONGITUDE"  
        TXT_MarketAllegiance.Text = CL_Allegiance '"ALLEGIANCE"
        TXT_MarketDistance.Text = TXT_LocDistance.Text '"Shares test with location panel"    
        TXT_MarketEconomy.Text = CL_Eco '"ECONOMY"
        TXT_MarketFaction.Text = CheckLang("CONTROLLING FACTION") '"CONTROLLING FACTION"  
        TXT_MarketFactionState.Text = CL_FactionState '"FACTION STATE"
        TXT_MarketGovernment.Text = CL_Government            '"GOVERNMENT"
        TXT_MarketLastVisit.Text = CL_LastVisit '"LAST VISIT"
        TXT_MarketServices.Text = CheckLang("SERVICES") '"SERVICES"  
        TXT_MarketType.Text = CheckLang("MARKET TYPE") '"MARKET TYPE"  
        TXT_MarketVisits.Text = CL_Visits '"VISITS"
        TXT_Notes.Text = CL_Notes '"NOTES"
        TXT_PlanetDistance.Text = TXT_LocDistance.Text   '"SHARES TEST WITH LOCATIONS"   
        TXT_PlanetType.Text = CheckLang("PLANET CLASS") '"PLANET CLASS"   
        TXT_Population.Text = CheckLang("POPULATION") '"POPULATION"   
        TXT_Pressure.Text = CheckLang("PRESSURE") '"PRESSURE"   
        TXT_RegLocs.Text = CheckLang("LOCATIONS") & " " & CheckLang("REGISTERED") '"LOCATIONS REGISTERED"   
        TXT_RegPlanet.Text = CheckLang("INSTALLATIONS") & " " & CL_PlanetBased '"INSTALLATION PLANET BASED"   
        TXT_RegSpace.Text = CheckLang("INSTALLATIONS") & " " & CL_SpaceBased '"INSTALLATIONS SPACE BASED" 
        TXT_Recorded.Text = CL_Recorded '"RECORDED"   
        TXT_StarClass.Text = CL_StarClass '"STAR CLASS"   
        TXT_StarCount.Text = CheckLang("STARS") & " " & CL_Recorded '"STARS RECORDED"   
        TXT_StarDetails.Text = CheckLang("STAR SYSTEM DATA") '"STAR SYSTEM DATA"   
        TXT_StarLastVisit.Text = CL_LastVisit '"LAST VISIT"   
        TXT_StarScoop.Text = CheckLang("PRIMARY STAR IS SCOOPABLE") '"PRIMARY STAR IS SCOOPABLE"   
        TXT_StarSOK.Text = CheckLang("STATE OF KNOWLEDGE") '"STATE OF KNOWLEDGE"   
        TXT_StarVisits.Text = CL_Visits '"VISITS"   
        TXT_StarX.Text = CheckLang("X-COORDINATE") '"X-COORDINATE"   
        TXT_StarY.Text = CheckLang("Y-COORDINATE") '"Y-COORDINATE"   
        TXT_StarZ.Text = CheckLang("Z-COORDINATE") '"Z-COORDINATE" 
        TXT_SystemAllegiance.Text = CL_Allegiance    '"ALLEGIANCE"   
        TXT_SystemEconomy.Text = CL_Eco '"ECONOMY"   
        TXT_SystemFaction.Text = TXT_MarketFaction.Text '"CONTROLLING FACTION"
        TXT_SystemFactionState.Text = CL_FactionState '"FACTION STATE"   
        TXT_SystemGovernment.Text = CL_Government '"GOVERNMENT"   
        TXT_SystemSecurity.Text = CL_Security '"SECURITY"   
        TXT_Temperature.Text = CheckLang("TEMPERATURE") '"TEMPERATURE"   
        TXT_TerrafromState.Text = CheckLang("TERRAFORM STATE") '"TERRAFORM STATE"   
        TXT_URegs.Text = CheckLang("INSTALLATIONS") & " " & CL_UR '"INSTALLATIONS UNREGISTERED"   
        TXT_Volcanism.Text = CheckLang("VOLCANISM") '"VOLCANISM"  
        TXT_BioSignals.Text = CheckLang("BIO SIGNALS")  '"BIO-SIGNALS" 
        TXT_GeoSignals.Text = CheckLang("GEO SIGNALS")  '"GEO SIGNALS" 
        Value_CargoHint.Text = CheckLang("CARGO LOADED")  '"CARGO LOADED"
    End Sub

    ''' <summary>
    ''' Hides every frame, then Refresh repaints at once so no earlier content shows before the next
    ''' Show_ call sizes the form.
    ''' </summary>
    Public Sub Clear_Panel()
        Close_Summary_cancel = True
        FRM_Locations.Visible = False '"Locations" 
        FRM_Markets.Visible = False '"Markets"
        FRM_Notes.Visible = False '"Notes"
        FRM_Planet.Visible = False '"Planet"
        FRM_StarDetails.Visible = False '"Star Details"
        FRM_StarSummary.Visible = False '"Star summary" 
        Refresh()
    End Sub


#Region "Summaries"

    Public Sub Show_StarDetails(ID As Integer)
        ' Frames are hidden only when the form is not showing. A call on a visible form redraws
        ' the star frame without hiding the others.
        If Not Me.Visible Then
            Clear_Panel()
        End If

        ' Sizes the form to this frame plus 6 pixels, so only the star details frame is in view.
        Me.Height = FRM_StarDetails.Height + 6


#Region "Star Class / Primary Star Scoopable"

        ' Column 8 indexes the Ar_DBStarTypes row. Zero means there is no row, so the star type
        ' table must not be read here.
        If Ar_DBStars(ID, 8) = 0 Then 'No data in sub class field

            Value_StarClass.Text = CL_NoData '"NO DATA"   
            Value_StarScoop.ForeColor = Color.Gray
            Value_StarScoop.Text = CL_NoData '"NO DATA" 
            Value_StarScoop.ForeColor = Color.Gray
        Else
            'Has EDDN data

            If Len(Ar_DBStarTypes(Ar_DBStars(ID, 8), 4)) > 4 Then
                Value_StarClass.Text = Ar_DBStarTypes(Ar_DBStars(ID, 8), 4)
            Else
                Value_StarClass.Text = Ar_DBStarTypes(Ar_DBStars(ID, 8), 4) & "-" & CL_Class '"-Class"
            End If

#End Region

#Region "Scoopable"
            Value_StarScoop.ForeColor = Color.White

            ' Column 3 of the star type row is zero for a star that cannot be scooped. Any other
            ' value counts as scoopable.
            If Ar_DBStarTypes(Ar_DBStars(ID, 8), 3) = 0 Then
                Value_StarScoop.Text = CL_No '"NO" 
                Value_StarScoop.ForeColor = Color.Red
            Else
                Value_StarScoop.Text = CL_Yes '"YES"
                Value_StarScoop.ForeColor = Color.LimeGreen
            End If

        End If


#End Region

#Region "SOK"
        'UNKNOWNS
        If Ar_DBStars(ID, 6) = 0 Then
            Value_StarSOK.Text = CL_Unknown '"UNKNOWN" 
            Value_StarSOK.ForeColor = Color.Gray
        End If
        'VISITED 
        If Ar_DBStars(ID, 6) = 1 Then
            Value_StarSOK.Text = CL_Visited '"VISITED" 
            Value_StarSOK.ForeColor = NavColorVisited
        End If
        'SCANNED 
        If Ar_DBStars(ID, 6) = 2 Then
            Value_StarSOK.Text = CL_Scanned '"SCANNED" 
            Value_StarSOK.ForeColor = NavColorScanned
        End If
        'Explored 
        If Ar_DBStars(ID, 6) = 3 Then
            Value_StarSOK.Text = CL_Explored '"EXPLORED" 
            Value_StarSOK.ForeColor = NavColorExplored
        End If
        'Mapped 
        If Ar_DBStars(ID, 6) = 4 Then
            Value_StarSOK.Text = CL_Mapped '"MAPPED" 
            Value_StarSOK.ForeColor = NavColorExplored
        End If

        Value_StarVisits.ForeColor = Color.LightSkyBlue

#End Region

#Region "Visits + Last Visited"
        Value_StarLastVisit.ForeColor = Color.LightSkyBlue
        'FIRST VISIT  
        If Ar_DBStars(ID, 19) = 1 Then
            Value_StarVisits.Text = CheckLang("FIRST VISIT") '"FIRST VISIT" 
            Value_StarLastVisit.Text = "" '"-"
        Else
            Value_StarVisits.Text = Ar_DBStars(ID, 19) & " " & CL_Visits  '"VISITS"
            ' Query_StarLastVisit is keyed by the star name in column 2. Its result is read as an
            ' OLE Automation date, and Date.FromOADate throws if the value is outside that range.
            Value_StarLastVisit.Text = Date.FromOADate(Query_StarLastVisit(CStr(Ar_DBStars(ID, 2))))
        End If
#End Region

#Region "coordinates + Cargo loaded"
        Value_StarX.Text = Ar_DBStars(ID, 3)
        Value_StarY.Text = Ar_DBStars(ID, 4)
        Value_StarZ.Text = Ar_DBStars(ID, 5)

        Value_StarX.ForeColor = Color.PowderBlue
        Value_StarY.ForeColor = Color.PowderBlue
        Value_StarZ.ForeColor = Color.PowderBlue

        'Total stars recorded by the MK2 
        Value_StarCount.Text = AzSummaryStars

        'Bodies recorded by the MK2
        Value_BodyCount.Text = AzSummaryBodies
    End Sub
#End Region

#Region "System summary"

    Public Sub Show_SystemSummary(ID As Integer, SumPanel As Boolean)
        'Clear whole form       
        Clear_Panel() 'This Calles a form refresh

        ' Sizes the form to the summary frame plus 6 pixels, as Show_StarDetails does for its own
        ' frame.
        Me.Height = FRM_StarSummary.Height + 6

        Dim zAllegiance As String = CheckLang(Ar_DBStars(ID, 14))
        Dim zGovernment As String = CheckLang(Ar_DBStars(ID, 11))
        ' Upper-cased so that the colour checks below match whatever case the data uses. For
        ' example, "High Security" becomes "HIGH SECURITY", then "HIGH" after the strip, and that
        ' is the key passed to CheckLang.
        Dim zSecurity_Value As String = UCase(Ar_DBStars(ID, 12)) 'must be UC as value is used for front end and back end
        Dim zSecurity_Display As String
        If zSecurity_Value.Contains("SECURITY") Then
            zSecurity_Value = Replace(zSecurity_Value, " SECURITY", "") ' Strip data from value as array has no spaces
        End If
        zSecurity_Display = CheckLang(zSecurity_Value)

        Dim zPop As String = Ar_DBStars(ID, 15)
        Dim fact As String = Ar_DBStars(ID, 9)
        Dim zFactSTate As String
        zFactSTate = CheckLang(Ar_DBStars(ID, 10))
        Dim zEconomy As String = Ar_DBStars(ID, 13)

        Dim i As Long

        ' The title is the star name from column 2 followed by the translated word for summary.
        TXT_StarSummary.Text = Ar_DBStars(ID, 2) & " " & CL_Summary '"SUMMARY"
#Region "system Allegiance + Government + Security + Population"

        If zAllegiance = "" Then
            Value_SystemAllegiance.Text = CL_Unknown '"UNKNOWN"
        Else
            Value_SystemAllegiance.Text = zAllegiance
        End If

        If zGovernment = "" Then
            Value_SystemGovernment.Text = CL_Unknown '"UNKNOWN"  
        Else
            Value_SystemGovernment.Text = zGovernment
        End If

        If zSecurity_Display = "" Then
            Value_SystemSecurity.ForeColor = Color.White
            Value_SystemSecurity.Text = CL_Unknown '"UNKNOWN" 
        Else
            ' The colour comes from the untranslated value, so it stays correct in every language.
            ' Red is the default for anything that is neither HIGH nor MEDIUM.
            Value_SystemSecurity.ForeColor = Color.Red
            If zSecurity_Value.Contains("HIGH") Then Value_SystemSecurity.ForeColor = Color.Lime '<- these use Value_ so as not to be effected by language changes
            If zSecurity_Value.Contains("MEDIUM") Then Value_SystemSecurity.ForeColor = Color.Yellow '<- these use Value_ so as not to be effected by language changes
            Value_SystemSecurity.Text = zSecurity_Display
        End If

        ' An empty population is shown as unknown. Any other value goes through GetRealPop before
        ' display.
        If zPop = "" Then
            Value_Population.Text = CL_Unknown '"UNKNOWN" 
        Else
            Value_Population.Text = GetRealPop(zPop)
        End If
#End Region

#Region "system Faction + State + Economy"

        ' Without a controlling faction, the faction state is also shown as unknown.
        If fact = "" Then
            Value_SystemFaction.Text = CL_Unknown '"UNKNOWN"  
            Value_SystemFactionState.Text = CL_Unknown '"UNKNOWN"  
        Else
            Value_SystemFaction.Text = fact
            If UCase(Ar_DBStars(ID, 10)) = "NONE" Then
                Value_SystemFactionState.Text = CL_None '"NONE"  
            Else
                Value_SystemFactionState.Text = zFactSTate
            End If
        End If
        'these need to be light sky blue
        Value_SystemFaction.ForeColor = Color.LightSkyBlue
        Value_SystemFactionState.ForeColor = Color.LightSkyBlue

        If zEconomy = "" Then
            Value_SystemEconomy.Text = CL_Unknown '"UNKNOWN"  
        Else
            ' Blanking first means that if no row of Ar_LANG_Economy matches, the label shows
            ' empty instead of the previous system's economy. Ar_LANG_Economy and Ar_DBEconomy
            ' share row indexes, so the match found in one gives the translation in the other.
            Value_SystemEconomy.Text = "" '<-- DO NOT TAKE OUT THIS LINE OF CODE
            For i = 0 To AzEconomy - 1
                If Ar_LANG_Economy(i, 2) = zEconomy Then
                    Value_SystemEconomy.Text = Ar_DBEconomy(i, 2) 'language translation 
                    Exit For
                End If
            Next
        End If
#End Region

        ' These locals start at zero on every call, so the counts below never carry over from
        ' another system.
        Dim Space, Locs, Planet, uRegs As Integer
        ' When SumPanel is True, the totals come from the precomputed summary counts. Otherwise
        ' the market, unregistered market and store tables are scanned against this star's key in
        ' column 1. The scans run from the count down to 1, so row 0 is not included.
        If SumPanel Then 'use summary counts, otherwise it check off screen systems
            Space = AzSummarySpace
            Planet = AzSummaryPlanet
            uRegs = AzSummaryURegs
            Locs = AzSummaryLocs
        Else 'its a star on the map
            'Perform a count of installations, planet, space, locations and unregistered
            For i = AzDBRegMarkets To 1 Step -1
                If Ar_DBStars(ID, 1) = Ar_DBRegMarkets(i, 3) Then
                    'we have a market....
                    If Ar_DBType(Ar_DBRegMarkets(i, 12), 4) = "PLANETARY" Then
                        Planet = Planet + 1
                    Else
                        Space = Space + 1
                    End If
                End If
            Next
            'now unregs
            For i = AzDBURegMarkets To 1 Step -1
                If Ar_DBStars(ID, 1) = Ar_DBURegMarkets(i, 3) Then
                    'we have a market....
                    uRegs = uRegs + 1
                End If
            Next

            'now planetary locations 
            For i = AzStore To 1 Step -1
                ' Locations link to the star through column 4, not column 3 as markets do.
                If Ar_DBStars(ID, 1) = Ar_DBStore(i, 4) Then
                    'we have a location....
                    Locs = Locs + 1
                End If
            Next
        End If

        'Write to labels

        Value_RegSpace.Text = Space
        Value_RegPlanet.Text = Planet
        Value_RegLocs.Text = Locs
        Value_URegs.Text = uRegs
        Value_RegSpace.ForeColor = Color.PowderBlue
        Value_RegPlanet.ForeColor = Color.PowderBlue
        Value_RegLocs.ForeColor = Color.PowderBlue
        Value_URegs.ForeColor = Color.PowderBlue

    End Sub
#End Region

#End Region

End Class
