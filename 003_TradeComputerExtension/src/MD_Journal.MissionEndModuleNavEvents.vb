Option Strict Off
Option Explicit On

Partial Module MD_Journal
	
	' Event Handler
	Public Sub Event_MissionCompleted()
		
		'XX Mission Completed: { "timestamp":"2018-10-11T11:20:06Z", "event":"MissionCompleted", "Faction":"League of Nurma", "Name":"Mission_Delivery", "MissionID":523125845, "FactionEffects":[ { "Faction":"League of Nurma", "Effects":[ { "Effect":"$MISSIONUTIL_Interaction_Summary_EP_up;", "Effect_Localised":"League of Nurma's Enterprise Project is growing.", "Trend":"UpGood" }, { "Effect":"$MISSIONUTIL_Interaction_Summary_EP_down;", "Effect_Localised":"The opposition in League of Nurma has decreased.", "Trend":"DownGood" } ], "Influence":[ { "SystemAddress":54428811858, "Trend":"UpGood", "Influence":"++" } ], "ReputationTrend":"UpGood", "Reputation":"++" } ], "Reward":150000 }
		'XX Mission Completed: { "timestamp":"2018-10-17T10:31:14Z", "event":"MissionCompleted", "Faction":"League of Nurma", "Name":"Mission_Massacre_name", "MissionID":523128522, "TargetType":"$MissionUtil_FactionTag_Pirate;", "TargetType_Localised":"Pirate", "TargetFaction":"Nurma Local Coalition", "KillCount":8, "FactionEffects":[ { "Faction":"League of Nurma", "Effects":[ { "Effect":"$MISSIONUTIL_Interaction_Summary_EP_up;", "Effect_Localised":"League of Nurma's Enterprise Project is growing.", "Trend":"UpGood" }, { "Effect":"$MISSIONUTIL_Interaction_Summary_EP_down;", "Effect_Localised":"The opposition in League of Nurma has decreased.", "Trend":"DownGood" } ], "Influence":[ { "SystemAddress":54428811858, "Trend":"UpGood", "Influence":"++" } ], "ReputationTrend":"UpGood", "Reputation":"++" }, { "Faction":"Nurma Local Coalition", "Effects":[ { "Effect":"$MISSIONUTIL_Summary_text_20_up;", "Effect_Localised":"Nurma Local Coalition is recovering its land.", "Trend":"UpBad" }, { "Effect":"$MISSIONUTIL_Summary_text_14_down;", "Effect_Localised":"The opposition in Nurma Local Coalition has decreased.", "Trend":"DownBad" } ], "Influence":[ { "SystemAddress":54435522984, "Trend":"UpBad", "Influence":"++" } ], "ReputationTrend":"UpBad", "Reputation":"++" } ], "Reward":1500000 }
		'XX Mission Completed: { "timestamp":"2018-11-02T01:58:57Z", "event":"MissionCompleted", "Faction":"League of Nurma", "Name":"Mission_Massacre_Boost_name", "MissionID":523400879, "TargetType":"$MissionUtil_FactionTag_Criminal;", "TargetType_Localised":"Criminal", "TargetFaction":"Nurma Criminal Community", "KillCount":3, "Reward":90000, "Donation":[ { "Faction":"Nurma Local Coalition", "Donation":90000 } ] }
		'XX Mission Completed: { "timestamp":"2018-11-03T09:53:19Z", "event":"MissionCompleted", "Faction":"League of Nurma", "Name":"Mission_Sightsee", "MissionID":523401048, "TargetSystem":"Nurma", "TargetStation":"NP040D", "FactionEffects":[ { "Faction":"League of Nurma", "Effects":[ { "Effect":"$MISSIONUTIL_Interaction_Summary_EP_up;", "Effect_Localised":"League of Nurma's Enterprise Project is growing.", "Trend":"UpGood" }, { "Effect":"$MISSIONUTIL_Interaction_Summary_EP_down;", "Effect_Localised":"The opposition in League of Nurma has decreased.", "Trend":"DownGood" } ], "Influence":[ { "SystemAddress":54435522984, "Trend":"UpGood", "Influence":"++++" } ], "ReputationTrend":"UpGood", "Reputation":"++++" } ], "Reward":450000 }
		'XX Mission Completed: { "timestamp":"2018-10-14T10:12:13Z", "event":"MissionCompleted", "Faction":"League of Nurma", "Name":"Mission_Smuggle", "MissionID":523128077, "TargetSystem":"HIP 17862", "TargetStation":"NP049B", "FactionEffects":[ { "Faction":"League of Nurma", "Effects":[ { "Effect":"$MISSIONUTIL_Interaction_Summary_EP_up;", "Effect_Localised":"League of Nurma's Enterprise Project is growing.", "Trend":"UpGood" }, { "Effect":"$MISSIONUTIL_Interaction_Summary_EP_down;", "Effect_Localised":"The opposition in League of Nurma has decreased.", "Trend":"DownGood" } ], "Influence":[ { "SystemAddress":117538829602, "Trend":"UpGood", "Influence":"++" } ], "ReputationTrend":"UpGood", "Reputation":"++" }, { "Faction":"ADI 1", "Effects":[ ], "Influence":[ { "SystemAddress":117538829602, "Trend":"UpGood", "Influence":"+" } ], "ReputationTrend":"UpGood", "Reputation":"+" } ], "Reward":250000 }
		'XX Mission Completed: { "timestamp":"2018-09-17T21:46:17Z", "event":"MissionCompleted", "Faction":"League of Nurma", "Name":"Mission_Collect", "MissionID":523121911, "Commodity":"$food_name;", "Commodity_Localised":"Food", "Count":298, "TargetFaction":"Nurma Pioneer Consortium", "Reward":149000, "Donation":[ { "Faction":"Nurma Pioneer Consortium", "Donation":149000 } ] }
		'XX Mission Completed: { "timestamp":"2018-10-17T10:29:20Z", "event":"MissionCompleted", "Faction":"League of Nurma", "Name":"Mission_Sightsee", "MissionID":523128397, "TargetSystem":"Nurma", "TargetStation":"NP002F", "Reward":450000 }
		'XX Mission Completed: { "timestamp":"2019-04-11T09:21:22Z", "event":"MissionCompleted", "Faction":"Zachary Hudson National Defense", "Name":"Mission_Collect", "MissionID":695715763, "Commodity":"$tobacco_name;", "Commodity_Localised":"Tobacco", "Count":190, "TargetFaction":"Nakato Kaine Company", "Reward":11761659, "Donation":[ { "Faction":"Nakato Kaine Company", "Donation":11761659 } ] }
		'XX Mission Completed: { "timestamp":"2019-04-13T09:21:39Z", "event":"MissionCompleted", "Faction":"Zachary Hudson National Defense", "Name":"Mission_Collect", "MissionID":695718024, "Commodity":"$tobacco_name;", "Commodity_Localised":"Tobacco", "Count":160, "TargetFaction":"Nakato Kaine Company", "Reward":9369060, "Donation":[ { "Faction":"Nakato Kaine Company", "Donation":9369060 } ] }
		'XX Mission Completed: { "timestamp":"2019-02-17T17:27:54Z", "event":"MissionCompleted", "Faction":"Nakato Kaine Company", "Name":"Mission_Delivery", "MissionID":486004996, "FactionEffects":[ { "Faction":"Nakato Kaine Company", "Effects":[ { "Effect":"$MISSIONUTIL_Interaction_Summary_EP_up;", "Effect_Localised":"Nakato Kaine Company's Enterprise Project is growing.", "Trend":"UpGood" }, { "Effect":"$MISSIONUTIL_Interaction_Summary_EP_down;", "Effect_Localised":"The opposition in Nakato Kaine Company has decreased.", "Trend":"DownGood" } ], "Influence":[ { "SystemAddress":4444500618595, "Trend":"UpGood", "Influence":"+" } ], "ReputationTrend":"UpGood", "Reputation":"+" } ], "Reward":13378753 }
		'XX Mission Completed: { "timestamp":"2019-03-27T19:34:30Z", "event":"MissionCompleted", "Faction":"Pranav Antal", "Name":"Mission_Massacre_Wing_name", "MissionID":669390006, "TargetType":"$MissionUtil_FactionTag_Pirate;", "TargetType_Localised":"Pirate", "TargetFaction":"Bearers of Black Shields", "KillCount":12, "FactionEffects":[ { "Faction":"Pranav Antal", "Effects":[ { "Effect":"$MISSIONUTIL_Interaction_Summary_EP_up;", "Effect_Localised":"Pranav Antal's Enterprise Project is growing.", "Trend":"UpGood" }, { "Effect":"$MISSIONUTIL_Interaction_Summary_EP_down;", "Effect_Localised":"The opposition in Pranav Antal has decreased.", "Trend":"DownGood" } ], "Influence":[ { "SystemAddress":10829896836, "Trend":"UpGood", "Influence":"++" } ], "ReputationTrend":"UpGood", "Reputation":"++" } ], "Reward":12000000 }
		'XX Mission Completed: { "timestamp":"2019-03-30T01:44:04Z", "event":"MissionCompleted", "Faction":"League of Nurma", "Name":"Mission_Collect", "MissionID":695692052, "Commodity":"$tobacco_name;", "Commodity_Localised":"Tobacco", "Count":163, "TargetFaction":"Nurma Pioneer Consortium", "Reward":11427517, "Donation":[ { "Faction":"Nurma Pioneer Consortium", "Donation":11427517 } ] }
		'XX Mission Completed: { "timestamp":"2019-04-09T17:37:39Z", "event":"MissionCompleted", "Faction":"League of Nurma", "Name":"Mission_Collect", "MissionID":695711237, "Commodity":"$tobacco_name;", "Commodity_Localised":"Tobacco", "Count":171, "TargetFaction":"Miccavia Agriculture Conglomerate", "Reward":9897156 }
		'XX Mission Completed: { "timestamp":"2019-04-11T16:33:59Z", "event":"MissionCompleted", "Faction":"Laelaps March Extensive Combine", "Name":"Mission_Collect", "MissionID":695714825, "Commodity":"$clothing_name;", "Commodity_Localised":"Clothing", "Count":95, "TargetFaction":"Nakato Kaine Company", "Reward":11801244, "Donation":[ { "Faction":"Nakato Kaine Company", "Donation":11801244 } ] }
		'XX Mission Completed: { "timestamp":"2020-01-21T23:34:55Z", "event":"MissionCompleted", "Faction":"ADI 1", "Name":"Mission_TW_Haul", "MissionID":461786348, "Reward":4562435, "Donation":4562435 }
		'XX Mission Completed: { "timestamp":"2019-04-05T12:35:56Z", "event":"MissionCompleted", "Faction":"Kravak Purists", "Name":"Mission_Collect", "MissionID":669878075, "Commodity":"$algae_name;", "Commodity_Localised":"Algae", "Count":90, "TargetFaction":"Tamagawa Tech Company", "Reward":9215168 }
		'XX Mission Completed: { "timestamp":"2019-11-06T09:02:12Z", "event":"MissionCompleted", "Faction":"League of Nurma", "Name":"Mission_Smuggle", "MissionID":735252256, "TargetSystem":"Ross 1005", "TargetStation":"NP046E", "CommodityReward":[ { "Name":"$finegallium_name;", "Name_Localised":"Fine Gallium", "Count":2 } ] }
		'XX Mission Completed: { "timestamp":"2020-02-24T08:57:30Z", "event":"MissionCompleted", "Faction":"Bearers of Black Shields", "Name":"Mission_AltruismCredits", "MissionID":711182810, "Reward":300000 }
		'XX Mission Completed: { "timestamp":"2020-02-25T11:59:59Z", "event":"MissionCompleted", "Faction":"Bearers of Black Shields", "Name":"Mission_AltruismCredits", "MissionID":473903386, "CommodityReward":[ { "Name":"$scientificresearch_name;", "Name_Localised":"Scientific Research", "Count":48 } ] }
		'XX Mission Completed: { "timestamp":"2018-10-16T19:22:55Z", "event":"MissionCompleted", "Faction":"League of Nurma", "Name":"Mission_Massacre_name", "MissionID":523128430, "TargetType":"$MissionUtil_FactionTag_Pirate;", "TargetType_Localised":"Pirate", "TargetFaction":"Nurma Pirate Adventurers", "KillCount":8, "FactionEffects":[ { "Faction":"League of Nurma", "Effects":[ { "Effect":"$MISSIONUTIL_Interaction_Summary_EP_up;", "Effect_Localised":"League of Nurma's Enterprise Project is growing.", "Trend":"UpGood" }, { "Effect":"$MISSIONUTIL_Interaction_Summary_EP_down;", "Effect_Localised":"The opposition in League of Nurma has decreased.", "Trend":"DownGood" } ], "Influence":[ { "SystemAddress":54435522984, "Trend":"UpBad", "Influence":"+" } ], "ReputationTrend":"UpGood", "Reputation":"++" } ], "Reward":1500000 }
		'XX Mission Completed: { "timestamp":"2018-10-14T10:07:17Z", "event":"MissionCompleted", "Faction":"League of Nurma", "Name":"Mission_Delivery", "MissionID":523126416, "FactionEffects":[ { "Faction":"League of Nurma", "Effects":[ { "Effect":"$MISSIONUTIL_Interaction_Summary_EP_up;", "Effect_Localised":"League of Nurma's Enterprise Project is growing.", "Trend":"UpGood" }, { "Effect":"$MISSIONUTIL_Interaction_Summary_EP_down;", "Effect_Localised":"The opposition in League of Nurma has decreased.", "Trend":"DownGood" } ], "Influence":[ { "SystemAddress":117538829602, "Trend":"UpGood", "Influence":"++" } ], "ReputationTrend":"UpGood", "Reputation":"++" } ], "Reward":250000 }
		'XX Mission Completed: { "timestamp":"2019-04-11T21:12:40Z", "event":"MissionCompleted", "Faction":"League of Nurma", "Name":"Mission_Collect", "MissionID":695714520, "Commodity":"$tea_name;", "Commodity_Localised":"Tea", "Count":145, "TargetFaction":"Nakato Kaine Company", "Reward":9832334, "Donation":[ { "Faction":"Nakato Kaine Company", "Donation":9832334 } ] }
		'XX Mission Completed: { "timestamp":"2019-05-18T16:29:15Z", "event":"MissionCompleted", "Faction":"League of Nurma", "Name":"Mission_Massacre_Board_name", "MissionID":709193964, "TargetType":"$MissionUtil_FactionTag_Criminal;", "TargetType_Localised":"Criminal", "TargetFaction":"Esuumi Exchange", "KillCount":18, "FactionEffects":[ { "Faction":"League of Nurma", "Effects":[ { "Effect":"$MISSIONUTIL_Interaction_Summary_EP_up;", "Effect_Localised":"League of Nurma's Enterprise Project is growing.", "Trend":"UpGood" }, { "Effect":"$MISSIONUTIL_Interaction_Summary_EP_down;", "Effect_Localised":"The opposition in League of Nurma has decreased.", "Trend":"DownGood" } ], "Influence":[ { "SystemAddress":3658838109051, "Trend":"UpBad", "Influence":"+" } ], "ReputationTrend":"UpGood", "Reputation":"++" } ], "Reward":5700000 }
		'XX Mission Completed: { "timestamp":"2019-04-24T12:38:14Z", "event":"MissionCompleted", "Faction":"League of Nurma", "Name":"Mission_Collect", "MissionID":695712024, "Commodity":"$tobacco_name;", "Commodity_Localised":"Tobacco", "Count":180, "TargetFaction":"Nakato Kaine Company", "Reward":10667028, "Donation":[ { "Faction":"Nakato Kaine Company", "Donation":10667028 } ] }
		'XX Mission Completed: { "timestamp":"2018-10-17T10:34:25Z", "event":"MissionCompleted", "Faction":"League of Nurma", "Name":"Mission_Sightsee", "MissionID":523127818, "TargetSystem":"Nurma", "TargetStation":"NP067C", "Reward":450000 }
		'XX Mission Completed: { "timestamp":"2019-04-07T16:29:54Z", "event":"MissionCompleted", "Faction":"League of Nurma", "Name":"Mission_Collect", "MissionID":695710302, "Commodity":"$tea_name;", "Commodity_Localised":"Tea", "Count":194, "TargetFaction":"Nakato Kaine Company", "Reward":12681118, "Donation":[ { "Faction":"Nakato Kaine Company", "Donation":12681118 } ] }
		'XX Mission Completed: { "timestamp":"2019-10-12T07:53:49Z", "event":"MissionCompleted", "Faction":"League of Nurma", "Name":"Mission_Smuggle", "MissionID":695744318, "TargetSystem":"Nurma", "TargetStation":"NP035A", "FactionEffects":[ { "Faction":"League of Nurma", "Effects":[ { "Effect":"$MISSIONUTIL_Interaction_Summary_EP_up;", "Effect_Localised":"League of Nurma's Enterprise Project is growing.", "Trend":"UpBad" }, { "Effect":"$MISSIONUTIL_Interaction_Summary_EP_down;", "Effect_Localised":"The opposition in League of Nurma has decreased.", "Trend":"DownBad" } ], "Influence":[ { "SystemAddress":1446311754729, "Trend":"UpBad", "Influence":"+" } ], "ReputationTrend":"UpBad", "Reputation":"+" } ], "Reward":6400000 }
		'XX Mission Completed: { "timestamp":"2019-04-10T19:42:30Z", "event":"MissionCompleted", "Faction":"Zachary Hudson National Defense", "Name":"Mission_Collect", "MissionID":695718419, "Commodity":"$tobacco_name;", "Commodity_Localised":"Tobacco", "Count":157, "TargetFaction":"Nakato Kaine Company", "Reward":9208909, "Donation":[ { "Faction":"Nakato Kaine Company", "Donation":9208909 } ] }
		'XX Mission Completed: { "timestamp":"2019-10-10T17:25:47Z", "event":"MissionCompleted", "Faction":"League of Nurma", "Name":"Mission_Mining_name", "MissionID":695745795, "Commodity":"$platinum_name;", "Commodity_Localised":"Platinum", "Count":12, "Reward":2250000 }
		'XX Mission Completed: { "timestamp":"2019-03-29T18:15:37Z", "event":"MissionCompleted", "Faction":"League of Nurma", "Name":"Mission_Massacre_Boost_name", "MissionID":695694882, "TargetType":"$MissionUtil_FactionTag_Criminal;", "TargetType_Localised":"Criminal", "TargetFaction":"Nurma Criminal Community", "KillCount":3, "Reward":360000, "Donation":[ { "Faction":"Nurma Pioneer Consortium", "Donation":360000 } ] }
		'XX Mission Completed: { "timestamp":"2019-04-05T07:59:27Z", "event":"MissionCompleted", "Faction":"League of Nurma", "Name":"Mission_Collect", "MissionID":695709758, "Commodity":"$tobacco_name;", "Commodity_Localised":"Tobacco", "Count":182, "TargetFaction":"Miccavia Agriculture Conglomerate", "Reward":10897516 }
		'XX Mission Completed: { "timestamp":"2019-04-22T14:18:31Z", "event":"MissionCompleted", "Faction":"Juliu Shield Industries", "Name":"Mission_Collect", "MissionID":695711763, "Commodity":"$tea_name;", "Commodity_Localised":"Tea", "Count":111, "TargetFaction":"Nakato Kaine Company", "Reward":7078468, "Donation":[ { "Faction":"Nakato Kaine Company", "Donation":7078468 } ] }
		'XX Mission Completed: { "timestamp":"2019-10-17T16:29:31Z", "event":"MissionCompleted", "Faction":"League of Nurma", "Name":"Mission_Mining_name", "MissionID":695746656, "Commodity":"$palladium_name;", "Commodity_Localised":"Palladium", "Count":12, "Reward":2250000 }
		'XX Mission Completed: { "timestamp":"2019-11-04T02:59:29Z", "event":"MissionCompleted", "Faction":"League of Nurma", "Name":"Mission_Delivery_Boost_name", "MissionID":735249452, "TargetFaction":"Nurma Labour Union", "Reward":30000, "MaterialsReward":[ { "Name":"$chemicalstorageunit_name;", "Name_Localised":"Chemical Storage Unit", "Category":"Manufactured" }, { "Name":"$copper_name;", "Name_Localised":"Copper", "Category":"Raw", "Count":1 } ] }
		'XX Mission Completed: { "timestamp":"2020-02-27T11:02:35Z", "event":"MissionCompleted", "Faction":"Bearers of Black Shields", "Name":"Mission_AltruismCredits", "MissionID":760729107, "Reward":1000000 }
		
		If CheckNewEvent(Timestamp, False) Then
			
			' The collected lines end up in column 27 of the matching mission row.
			Dim Message As String = "" 'REport Message 
			Dim Rewards As New List(Of String)
			Dim Commodity_ID As New List(Of String)
			Dim Commodity_Reward_ID As New List(Of Integer) 
			
			' Event JSON file
			Dim MissionID As String = JEntry("MissionID") 
			' Event JSON file
			Dim Name As String = UCase(CStr(JEntry("Name"))) 'Example:  Mission_Delivery
			' Event JSON file
			Dim Count As Integer = JEntry("Count") 
			' Event JSON file
			Dim Commodity As String = UCase(CStr(JEntry("Commodity"))) 
			' Event JSON file
			Call TranslateNames_EDtoVELRELIN(UCase(CStr(JEntry("Commodity_Localised"))))
			
			' Under Option Strict Off, a lookup that returns Nothing converts to 0 for Decimal and
			' Integer targets.
			Dim Reward As Decimal = JEntry("Reward")

			
			Dim DonationEntry As Object = JEntry("Donation")
			Dim Donation As Decimal = 0
			If TypeOf DonationEntry Is System.Collections.IList Then
				For Each DonationItem As Object In CType(DonationEntry, System.Collections.IList)
					Donation += DonationItem("Donation")
				Next
			Else
				Donation = DonationEntry
			End If
			Dim CommodityReward As Object = JEntry("CommodityReward")
			Dim PermitsReward As Object = JEntry("PermitsReward")
			
			' Donations are counted inside Reward: a reward of 90,000 with a donation of 90,000
			' leaves BalanceTotal unchanged, while BalanceMission and BalanceDonation each rise by
			' 90,000.
			Player.BalanceTotal += Reward - Donation
			Player.BalanceMission += Reward
			Player.BalanceDonation += Donation
			
			Session_Mission += Reward
			Session_Donation += Donation
			
			' Completions are counted even during VELRELIN_start, like the balances above.
			Player.SessionCompleted += 1
			' SessionSalery takes the gross reward, with donations included.
			Player.SessionSalery += Reward
			
			' This message is shown on every completion, whatever the mission type, whenever cargo
			' events are reported.
			If EveRep.Cargo Then Panel_EventReporter.EventBar(CheckLang("CARGO UNLOADED"), 3, 2, 1000)
			' Only positive rewards are written, because the "#,###,###" pattern prints nothing
			' for 0. A reward of 1500000 shows as "1,500,000 CR.".
			If Reward > 0 Then Message &= Format(Reward, "#,###,###") & " CR." & vbCrLf
			' A completion can carry CommodityReward instead of Reward. In that case the report
			' text may hold no credit line.
			If Not IsNothing(CommodityReward) Then
				If EveRep.Missions Then Panel_EventReporter.EventBar(CheckLang("COMMODITY AWARDED"), 3, 2, 1000)
				If EveRep.Cargo Then Panel_EventReporter.EventBar(CheckLang("CARGO LOADED"), 3, 2, 1000)
			End If
			If Not IsNothing(PermitsReward) Then 
				If PermitsReward.count > 0 Then
					For i As Integer = 0 To (PermitsReward.count - 1) 
						Rewards.Add(UCase(CStr(PermitsReward(i)("Name"))))
						Message &= CheckLang("PERMIT TO") & " " & Rewards(i) & vbCrLf
					Next
				End If
			End If
			' This pattern ends in 0, unlike the reward line, so it never prints an empty amount.
			If Donation > 0 Then Message &= Format(Donation, "#,###,##0") & " CR. " & CheckLang("DONATED") & vbCrLf
			
			' Column 1 holds the mission ID and column 27 receives the report text. The text is
			' written before MC_Finialize_Mission runs, so it is already on the row when that
			' routine handles the mission.
			For Mission As Integer = 0 To AzMissions - 1
				If Ar_Missions(Mission, 1) = MissionID Then
					Ar_Missions(Mission, 27) = Message
					Exit For
				End If
			Next
			
			' Event_MissionFailed calls the same routine with False as the second argument.
			Call MC_Finialize_Mission(MissionID, True, False)
			
			' During VELRELIN_start the balances and counters above are still updated, but the
			' destination and the panels are left unchanged.
			If Not VELRELIN_start Then
				' Event_MissionFailed leaves the destination alone during an active exploration.
				' Here exploration falls through to trade mode, or to manual mode with the
				' destination cleared when ShipDestination is disabled.
				If ShipDestination.Filter.Missions And Not Player.ExplorationActive Then
					If AzMissions > 0 Then
						ShipDestination.Mode.Mission = True
						' Position 1 is row 0 of Ar_Missions as it stands before Sort_Missions
						' runs further down.
						ShipDestination.Set_Destination_Mission(1)
					Else
						If ShipDestination.Enabled Then
							ShipDestination.Mode.Trade = True
							ShipDestination.Set_Destination_Trade()
						Else
							ShipDestination.Mode.Manual = True
							ShipDestination.Clear_Destination()
						End If
					End If
				Else
					If ShipDestination.Enabled Then
						ShipDestination.Mode.Trade = True
						ShipDestination.Set_Destination_Trade()
					Else
						ShipDestination.Mode.Manual = True
						ShipDestination.Clear_Destination()
					End If
				End If
				' This refresh runs before the mission list is sorted and shown.
				If ClassicUI Then Panel_Classic.Check_Missions_ClassicUI() Else Panel_MainUI.Check_Missions_IconUI()
				If PanelState.Missions_Loaded Then
					Panel_Missions.Sort_Missions()
					Panel_Missions.Show_Missions()
				End If
			End If
		End If
	End Sub
	
	' Event Handler
	Public Sub Event_MissionFailed()
		
		' Event JSON file
		' XX Mission Failed: { "timestamp":"2018-10-21T10:54:16Z", "event":"MissionFailed", "Name":"Mission_Delivery", "MissionID":523128620 }
		' XX Mission Failed: { "timestamp":"2018-10-13T09:22:23Z", "event":"MissionFailed", "Name":"Mission_Delivery", "MissionID":523121642, "Fine":100000 }
		' XX Mission Failed: { "timestamp":"2018-10-15T22:58:22Z", "event":"MissionFailed", "Faction":"League of Nurma", "Name":"Mission_Collect", "MissionID":523122059, "Commodity":"$food_name;", "Commodity_Localised":"Food", "Fine":80000 }
		
		If CheckNewEvent(Timestamp, False) Then
			
			Dim Mission_Name As String = UCase(CStr(JEntry("Name"))) 'Example:  Mission_Delivery
			Dim MissionID As String = JEntry("MissionID") 
			Dim Fine As Decimal = JEntry("Fine")

			
			Player.SessionFailed += 1
			
			Call MC_Finialize_Mission(MissionID, False, False)
			
			If Not VELRELIN_start Then
				' With the mission filter on and exploration active, no branch runs and the
				' destination stays as it was.
				If ShipDestination.Filter.Missions Then
					If Not Player.ExplorationActive Then
						If AzMissions > 0 Then
							ShipDestination.Mode.Mission = True
							ShipDestination.Set_Destination_Mission(1)
						Else
							If ShipDestination.Enabled Then
								ShipDestination.Mode.Trade = True
								ShipDestination.Set_Destination_Trade()
							Else
								ShipDestination.Mode.Manual = True
								ShipDestination.Clear_Destination()
							End If
						End If
					End If
				Else
					If ShipDestination.Enabled Then
						ShipDestination.Mode.Trade = True
						ShipDestination.Set_Destination_Trade()
					Else
						ShipDestination.Mode.Manual = True
						ShipDestination.Clear_Destination()
					End If
				End If
				If ClassicUI Then Panel_Classic.Check_Missions_ClassicUI() Else Panel_MainUI.Check_Missions_IconUI()
				If PanelState.Missions_Loaded Then
					Panel_Missions.Sort_Missions()
					Panel_Missions.Show_Missions()
				End If
				
				' Fines are booked only outside VELRELIN_start. Mission rewards in
				' Event_MissionCompleted, and SessionFailed above, are booked in both cases.
				Player.BalanceTotal -= Fine
				Player.BalanceMission -= Fine
				
				Session_Mission -= Fine
				
				' This blocks the calling thread for one second after each failed mission handled
				' outside VELRELIN_start.
				System.Threading.Thread.Sleep(1000)
			End If
		End If
	End Sub
	
	' Event Handler
	Public Sub Event_MissionRedirected()
		
		' Event JSON file
		' XX Mission Redirected: { "timestamp":"2018-09-13T21:44:02Z", "event":"MissionRedirected", "MissionID":523121461, "Name":"Mission_Collect", "NewDestinationStation":"Nurma Pioneer Camp. TP074D", "NewDestinationSystem":"Nurma" }
		' XX Mission Redirected: { "timestamp":"2018-09-13T21:44:02Z", "event":"MissionRedirected", "MissionID":523121459, "Name":"Combat_Assassinate_ship", "NewDestinationStation":"Nurma Corporate Port. NP057B", "NewDestinationSystem":"Nurma" }
		
		If CheckNewEvent(Timestamp, False) Then
			
			Dim MissionID As String = JEntry("MissionID") 
			
			Dim NewDestinationSystem As String = UCase(CStr(JEntry("NewDestinationSystem"))) 
			Dim NewDestinationStation As String = UCase(CStr(JEntry("NewDestinationStation"))) 
			
			' With the mission filter off, the mission row is not updated, but the panels below
			' are still refreshed.
			If ShipDestination.Filter.Missions Then
				Dim SystemIndex As Integer = Stars_FindID(NewDestinationSystem, 0) 
				Dim StationIndex As Integer = Markets_FindID(NewDestinationStation, NewDestinationSystem, False) 
				' A SystemIndex of 0 ends the handler before the table, the database or the panels
				' change. StationIndex is stored without any check.
				If SystemIndex = 0 Then
					Exit Sub
				End If
				
				For i As Integer = 0 To (AzMissions - 1)
					If Ar_Missions(i, 1) = MissionID Then
						Ar_Missions(i, 4) = NewDestinationSystem
						Ar_Missions(i, 5) = SystemIndex
						Ar_Missions(i, 6) = NewDestinationStation
						Ar_Missions(i, 7) = StationIndex
						' Column 0 is not copied. MissionData receives columns 1 up to its own
						' upper bound.
						For i2 As Integer = 1 To UBound(MissionData)
							MissionData(i2) = Ar_Missions(i, i2)
						Next
						
						' The stored entry is replaced by a delete followed by an add. Both run
						' after MissionData holds the updated row.
						DB_Missions_DelEntry()
						DB_Missions_AddEntry()
						
						' Destination.MissionID is one-based, so a value of 3 points at row 2.
						' Clamping it to UBound(Ar_Missions) keeps MissionID - 1 inside the first
						' dimension before the row is read below.
						If ShipDestination.Destination.MissionID > UBound(Ar_Missions) Then ShipDestination.Destination.MissionID = UBound(Ar_Missions)
						If ShipDestination.Destination.MissionID > 0 And ShipDestination.Mode.Mission Then
							' If the current mission destination is the redirected mission, the
							' destination is set again from the updated row, passing i + 1 in the
							' same one-based form.
							If Ar_Missions(ShipDestination.Destination.MissionID - 1, 1) = Ar_Missions(i, 1) And Not Player.ExplorationActive Then
								ShipDestination.Set_Destination_Mission(i + 1)
							End If
						End If
						
						If EveRep.Missions Then
							Panel_EventReporter.EventBar(CheckLang("MISSION") & " " & CheckLang("UPDATE"), 3, 2, 1000)
						End If
						Exit For
					End If
				Next
			End If
			
			If ClassicUI Then Panel_Classic.Check_Missions_ClassicUI() Else Panel_MainUI.Check_Missions_IconUI()
			If PanelState.Missions_Loaded Then
				Panel_Missions.Sort_Missions()
				Panel_Missions.Show_Missions()
			End If
		End If
	End Sub
	
	' Event Handler
	Public Sub Event_ModuleBuy()
		
		' Event JSON file
		' XX Module Buy: { "timestamp":"2019-03-30T01:47:03Z", "event":"ModuleBuy", "BuyPrice":57000, "SellSlot":1, "BuySlot":"coreinternal1", "SellItem":"int_powerdistributor_size3_class3", "BuyItem":"int_powerdistributor_size4_class4" }
		' XX Module Buy: { "timestamp":"2019-11-04T23:18:38Z", "event":"ModuleBuy", "BuyPrice":650000, "SellSlot":6, "BuySlot":"tinyhardpoint6", "SellItem":"hpt_pulselaser_fixed_small", "BuyItem":"hpt_pulselaserburst_fixed_small" }
		' XX Module Buy: { "timestamp":"2019-11-04T23:18:38Z", "event":"ModuleBuy", "BuyPrice":2000000, "SellPrice":1115037, "SellSlot":3, "BuySlot":"largehardpoint3", "SellItem":"hpt_pulselaserburst_gimbal_large_range", "BuyItem":"hpt_cannon_gimbal_large_scatter" }
		
		If CheckNewEvent(Timestamp, False) Then
			
			Dim BuyPrice As Decimal = JEntry("BuyPrice")
			Dim SellPrice As Decimal = JEntry("SellPrice")
			
			' BalanceModule holds net module spending. A BuyPrice of 2,000,000 with a SellPrice of
			' 1,115,037 lowers BalanceTotal by 884,963 and raises BalanceModule by the same
			' amount.
			Player.BalanceTotal -= BuyPrice - SellPrice
			Player.BalanceModule += BuyPrice - SellPrice
			
			Session_Module += BuyPrice - SellPrice
			
			If EveRep.BuyItems Then Panel_EventReporter.EventBar(CheckLang("MODULE BOUGHT"), 3, 2, 1000)
		End If
	End Sub
	
	' Event Handler
	Public Sub Event_ModuleSell()
		
		' Event JSON file
		' XX Module Sell: { "timestamp":"2019-08-23T12:40:48Z", "event":"ModuleSell", "Slot":"paintjob", "SellItem":"paintjob_fre_cobra_mk3_06_t", "SellPrice":12 }
		' XX Module Sell: { "timestamp":"2019-09-26T19:20:54Z", "event":"ModuleSell", "SellPrice":80304, "Slot":"tinyhardpoint1", "SellItem":"hpt_slugshot_fixed_small" }
		
		If CheckNewEvent(Timestamp, False) Then
			
			Dim SellPrice As Decimal = JEntry("SellPrice")

			
			Player.BalanceTotal += SellPrice
			' A sale lowers net module spending: a SellPrice of 80,304 cuts BalanceModule by
			' 80,304 and adds the same to BalanceTotal.
			Player.BalanceModule -= SellPrice
			
			Session_Module -= SellPrice
			
			If EveRep.SellItems Then Panel_EventReporter.EventBar(CheckLang("MODULE SOLD"), 3, 2, 1000)
		End If
	End Sub
	
	' Event Handler
	Public Sub Event_ModuleSellRemote()
		
		' Event JSON file
		' XX Module Sell Remote: { "timestamp":"2018-11-18T23:17:00Z", "event":"ModuleSellRemote", "StorageSlot":16, "SellItem":"int_supercruiseassist_size2_class5", "ServerId":2648852, "SellPrice":23635 }
		
		If CheckNewEvent(Timestamp, False) Then
			
			Dim SellPrice As Decimal = JEntry("SellPrice")

			
			Player.BalanceTotal += SellPrice
			' The bookkeeping matches Event_ModuleSell, so remote and local sales are not told
			' apart in the balances.
			Player.BalanceModule -= SellPrice
			
			Session_Module -= SellPrice
			
			If EveRep.SellItems Then Panel_EventReporter.EventBar(CheckLang("MODULE SOLD"), 3, 2, 1000)
		End If
	End Sub
	
	' Event Handler
	Public Sub Event_Music()
		
		' Event JSON file
		' XX Music: { "timestamp":"2018-10-13T10:14:01Z", "event":"Music", "MusicTrack":"DockingComputer" }
		' XX Music: { "timestamp":"2020-04-16T09:19:44Z", "event":"Music", "MusicTrack":"Telepresence" }
		' XX Music: { "timestamp":"2018-10-07T11:27:42Z", "event":"Music", "MusicTrack":"SystemAndSurfaceScanner" }
		' XX Music: { "timestamp":"2018-10-13T10:14:01Z", "event":"Music", "MusicTrack":"NoTrack" }
		
		If CheckNewEvent(Timestamp, False) Then
			' Every track is ignored when AutoHide_UI is off, including the DockingComputer reset
			' below.
			If AutoHide_UI Then
				Dim MusicTrack As String = JEntry("MusicTrack")
				' The panel is hidden only when neither Auto_Main_hide nor Main_Hide is set.
				' Auto_Main_hide marks a hide made here, so the Supercruise cue below restores
				' only a panel that was hidden automatically.
				If MusicTrack = "SystemAndSurfaceScanner" And Not Auto_Main_hide And Not Main_Hide Then
					If ClassicUI Then
						If Not VELRELIN_start And Panel_Classic.Visible Then
							Call Hide_MainUI()
							Auto_Main_hide = True
							Main_Hide = False
						End If
					Else
						If Not VELRELIN_start And Panel_MainUI.Visible Then
							Call Hide_MainUI()
							Auto_Main_hide = True
							Main_Hide = False
						End If
					End If
					' This message is shown whenever the scanner cue passes the flag check, even
					' when VELRELIN_start or an invisible panel left the panel as it was.
					If EveRep.Flight Then Panel_EventReporter.EventBar(CheckLang("INTERFACE HIDDEN"), 3, 0, 1000)
				End If
				
				' Show_MainUI runs only when Main_Hide is off and the panel's Opacity is 0. The
				' buttons are hidden and Auto_Main_hide is cleared on every Supercruise cue that
				' follows an automatic hide.
				If MusicTrack = "Supercruise" And Auto_Main_hide Then
					If ClassicUI Then
						If Not Main_Hide And Panel_Classic.Opacity = 0 And AutoHide_UI Then Show_MainUI()
						Panel_Classic.BTN_EDMC.Visible = False
						Panel_Classic.BTN_EDMC_TopLine.Visible = False
						Panel_Classic.BTN_EDMC_BotLine.Visible = False
					Else
						If Not Main_Hide And Panel_MainUI.Opacity = 0 And AutoHide_UI Then Show_MainUI()
						Panel_MainUI.BTN_Connect.Visible = False
						Call Move_Trade2Center()
					End If
					Auto_Main_hide = False
				End If
				
				' Because this sits inside the AutoHide_UI check, PositionDisplayMode is logged
				' and reset on docking only when auto-hide is on.
				If MusicTrack = "DockingComputer" Then
					Call Debug_Eventlog("Position Display Mode: " & PositionDisplayMode)
					PositionDisplayMode = ""
				End If
			End If
			
		End If
	End Sub
	
	' Event Handler
	Public Sub Event_NavBeaconScan()

		
		' Event JSON file
		' XX NavBeaconScan: { "timestamp":"2019-01-03T22:12:46Z", "event":"NavBeaconScan", "SystemAddress":53391681949, "NumBodies":42 }
		' XX NavBeaconScan: { "timestamp":"2020-02-27T14:14:50Z", "event":"NavBeaconScan", "SystemAddress":19332565330, "NumBodies":6 }
		' XX NavBeaconScan: { "timestamp":"2018-10-17T18:20:22Z", "event":"NavBeaconScan", "SystemAddress":54436242725, "NumBodies":59 }
		' XX NavBeaconScan: { "timestamp":"2020-02-27T14:14:15Z", "event":"NavBeaconScan", "SystemAddress":19382896946, "NumBodies":6 }
		' XX NavBeaconScan: { "timestamp":"2020-02-27T14:24:09Z", "event":"NavBeaconScan", "SystemAddress":83725755801, "NumBodies":41 }
		
		If CheckNewEvent(Timestamp, False) Then
			
			Dim NumBodies As Integer = JEntry("NumBodies")
			' System addresses exceed the Integer range, for example 4,444,500,618,595, so the
			' value goes through a string into Int64. Convert.ToInt64 throws if that string is not
			' a number.
			Dim SystemAddress As Long = Convert.ToInt64(CStr(JEntry("SystemAddress")))
			
			Current.NavScan = True
			' NumBodies is stored as the scan count, for example 42 bodies for a beacon scan of
			' 42.
			Current.NavScanCount = NumBodies
			Current.SystemAddress = SystemAddress
			LastObjectScanned = ""
		End If
	End Sub
	
	' Event Handler
	Public Sub Event_NavRoute()
		
		' The exit comes before CheckNewEvent, so route events are skipped entirely during
		' VELRELIN_start or ProcessJournals, and that check is not run for them.
		If VELRELIN_start Or ProcessJournals Then Exit Sub
		
		' Event JSON file
		' XX NavRoute: { "timestamp":"2018-10-16T13:45:57Z", "event":"NavRoute" }
		' XX NavRoute: { "timestamp":"2018-11-18T23:16:40Z", "event":"NavRoute" }
		
		If CheckNewEvent(Timestamp, False) Then
			
			' Read Route Plan File
			WP_Set = False
			' WP_Set stays False while the route file is read and the scroll bar is reset. It
			' returns to True only afterwards.
			Call RouteTracker_ReadFile()
			' Update Waypoints
			If Waypoints.Count > 7 Then
				' Seven waypoints fit without scrolling. For example, 10 waypoints give a Maximum
				' of 3. Seven or fewer hide the bar.
				Panel_Waypoints.SB_Waypoints.Maximum = Waypoints.Count - 7
				Panel_Waypoints.SB_Waypoints.Visible = True
			Else
				Panel_Waypoints.SB_Waypoints.Maximum = 0
				Panel_Waypoints.SB_Waypoints.Visible = False
			End If
			WP_Set = True
			If EveRep.Flight Then Panel_EventReporter.EventBar(CL_WPReady, 1, 0, 1000) '"Waypoint set"
			
			'Reset screen after waypoint selected
			Call Panel_Waypoints.Show_Waypoints()
		End If
	End Sub
	
	' Event Handler
	Public Sub Event_NavRouteClear()
		
		' The guard is the same as in Event_NavRoute. This handler has no CheckNewEvent call, so
		' every live NavRouteClear empties the list.
		If VELRELIN_start Or ProcessJournals Then Exit Sub
		
		' Event JSON file
		' XX NavRouteClear: { "timestamp":"2018-10-17T08:25:48Z", "event":"NavRouteClear" }
		' XX NavRouteClear: { "timestamp":"2018-11-18T23:17:02Z", "event":"NavRouteClear" }
		
		WP_Set = False
		Waypoints = New List(Of WaypointClass)
		Panel_Waypoints.SB_Waypoints.Maximum = 0
		Panel_Waypoints.SB_Waypoints.Visible = False
		Call Panel_Waypoints.Show_Waypoints()
		WP_Set = True
		
	End Sub
	
	' Event Handler
	Public Sub Event_NpcCrewPaidWage()
		
		' Event JSON file
		
		' XX NpcCrewPaidWage: { "timestamp":"2018-09-17T13:00:43Z", "event":"NpcCrewPaidWage", "NpcCrewId":"613925518", "NpcCrewName":"Arvin", "Amount":675 }
		' XX NpcCrewPaidWage: { "timestamp":"2018-10-17T10:33:06Z", "event":"NpcCrewPaidWage", "NpcCrewId":"613925518", "NpcCrewName":"Arvin", "Amount":750 }
		
		'    Accounting:[ {"id":613925518,"Name":"Arvin","CrewRole":"Active","Enlisted":"2015-09-10T13:21:00Z","Combat":"Elite","Trade":"Master","Explore":"Dabbler","Cargo":"Dabbler","Soldier":"Expert","Exobiologist":"Dabbler","Empire":"Common","Federation":"Outsider","Active":true,"Accumulated":0}]
		If CheckNewEvent(Timestamp, False) Then
			
			' NpcCrewId arrives as a string and is converted to Integer here. A value above
			' 2,147,483,647 would raise an OverflowException.
			Dim NpcCrewId As Integer = JEntry("NpcCrewId")
			Dim NpcCrewName As String = UCase(CStr(JEntry("NpcCrewName"))) 'Example:  Arvin
			Dim Amount As Decimal = JEntry("Amount")
			
			Call CheckCrewID(NpcCrewName, NpcCrewId)
			Call SplitCrewWages(Amount)
			
			' A wage of 750 adds 750 to Session_Crew and to Player.CrewPayment, and takes 750 from
			' BalanceTotal.
			Session_Crew += Amount
			
			Player.CrewPayment += Amount
			
			Player.BalanceTotal -= Amount
			
		End If
	End Sub


End Module
