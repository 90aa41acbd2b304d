' Handles three docking replies read from journal entries. Each handler exits early when
' CheckNewEvent(Timestamp, False) returns False, otherwise reads fields from JEntry, sets
' Current.ShipState and, when EveRep.Flight is set, shows messages on Panel_EventReporter. A
' granted request also stores the station name, logs station details and clears
' PositionDisplayMode.
Imports Newtonsoft.Json.Linq

Partial Module MD_Journal

    Sub Event_DockingCancelled()
        ' Exits before any state change or message when CheckNewEvent returns False.
        If CheckNewEvent(Timestamp, False) = False Then Exit Sub

        Dim JMarketName As String

        JMarketName = UCase(JEntry("StationName"))

        If EveRep.Flight Then Panel_EventReporter.EventBar(CheckLang("DOCKING ABORTED"), 1, 0, 1000)

        ' A cancelled request returns the ship to CL_NormalFlight, as a denial does.
        Current.ShipState = CL_NormalFlight

    End Sub
    Sub Event_DockingDenied()
        If CheckNewEvent(Timestamp, False) = False Then Exit Sub

        Dim JReason As String
        ' The reason is upper-cased, so "NoSpace" becomes "NOSPACE" and matches the checks below.
        JReason = UCase(JEntry("Reason"))

        Current.ShipState = CL_NormalFlight

        ' The general denial bar always comes first; since all checks test one value against
        ' distinct strings, at most one reason bar follows, and an unlisted reason adds none.
        If EveRep.Flight Then Panel_EventReporter.EventBar(CheckLang("DOCKING DENIED"), 1, 0, 1000)
        If JReason = "NOSPACE" Then
            If EveRep.Flight Then Panel_EventReporter.EventBar(CheckLang("NO FREE PAD"), 1, 0, 1000)
        End If
        If JReason = "TOOLARGE" Then
            If EveRep.Flight Then Panel_EventReporter.EventBar(CheckLang("SHIP SIZE IS TOO LARGE"), 0, 0, 1000)
        End If
        If JReason = "HOSTILE" Then
            If EveRep.Flight Then Panel_EventReporter.EventBar(CheckLang("HOSTILE STATION"), 0, 0, 1000)
        End If
        If JReason = "OFFENCES" Then
            If EveRep.Flight Then Panel_EventReporter.EventBar(CheckLang("OFFENCE ACTIONS"), 0, 0, 1000)
        End If
        If JReason = "DISTANCE" Then
            If EveRep.Flight Then Panel_EventReporter.EventBar(CheckLang("STATION TOO FAR AWAY"), 1, 0, 1000)
        End If
        If JReason = "ACTIVEFIGHTER" Then
            If EveRep.Flight Then Panel_EventReporter.EventBar(CheckLang("STATION UNDER ATTACK"), 0, 0, 1000)
        End If
        If JReason = "NOREASON" Then
            If EveRep.Flight Then Panel_EventReporter.EventBar(CheckLang("NO REASON"), 1, 0, 1000)
        End If

    End Sub

    Sub Event_DockingGranted()
        If CheckNewEvent(Timestamp, False) = False Then Exit Sub

        Dim JMarketName As String
        Dim JPad As Integer

        JMarketName = UCase(JEntry("StationName"))
        JPad = CInt(JEntry("LandingPad"))

        Current.MarketName = JMarketName

        Current.ShipState = CL_Approach

        ' Builds one multi-line text of name, Current.MarketID and pad, logged in a single call.
        EventProtocol = "Station Name: " & JMarketName & vbNewLine

        EventProtocol = EventProtocol & "Station ID: " & Current.MarketID & vbNewLine

        EventProtocol = EventProtocol & "Pad: " & JPad & vbNewLine

        Debug_Eventlog(EventProtocol)

        If EveRep.Flight Then Panel_EventReporter.EventBar(CheckLang("DOCKING GRANTED AT PAD") & " " & JPad, 3, 0, 1000)
        Debug_Eventlog("Position Display Mode: " & PositionDisplayMode)
        ' The old mode is logged before being cleared.
        PositionDisplayMode = ""

    End Sub


End Module
