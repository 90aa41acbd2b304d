''' <summary>
''' Holds four parallel sets of filter settings, prefixed SSF, RGF, TMF and SLF, as plain
''' auto-properties with no logic, so nothing here applies, validates or links them.
''' </summary>
Public Class NAVFilter

    ''' <summary>
    ''' Most settings are an Active flag plus the Value declared after it. The class never sets one
    ''' from the other, so a Value assigned while its flag is False is still stored. On a new
    ''' instance every Boolean is False and every String is Nothing.
    ''' </summary>
    Public Property SSF_StarNameActive As Boolean
    Public Property SSF_StarNameValue As String

    Public Property SSF_SystemStateActive As Boolean
    Public Property SSF_SystemStateValue As String

    Public Property SSF_StarClassActive As Boolean
    Public Property SSF_StarClassValue As String

    Public Property SSF_FactionActive As Boolean
    Public Property SSF_FactionValue As String

    Public Property SSF_FactionStateActive As Boolean
    Public Property SSF_FactionStateValue As String

    Public Property SSF_EconomyActive As Boolean
    Public Property SSF_EconomyValue As String

    Public Property SSF_GovernmentActive As Boolean
    Public Property SSF_GovernmentValue As String

    Public Property SSF_SecurityActive As Boolean
    Public Property SSF_SecurityValue As String

    Public Property SSF_AllegianceActive As Boolean
    Public Property SSF_AllegianceValue As String

    Public Property SSF_InnerSystemLocsActive As Boolean
    Public Property SSF_InnerSystemLocsValue As String

    Public Property SSF_ServicesActive As Boolean
    Public Property SSF_ServicesValue As String

    Public Property SSF_StarNoteActive As Boolean
    Public Property SSF_StarNoteValue As String

    ''' <summary>
    ''' These flags have no paired Value, so the flag alone holds the setting.
    ''' </summary>
    Public Property SSF_HasExploredActive As Boolean
    Public Property SSF_HasLandablesActive As Boolean
    Public Property SSF_HasNotesActive As Boolean
    Public Property SSF_HasUnregisteredActive As Boolean
    Public Property SSF_HasRegisteredActive As Boolean

    Public Property SSF_PopulatedOnlyActive As Boolean
    Public Property SSF_ScoopableOnlyActive As Boolean
    Public Property SSF_JumpRangeOnlyActive As Boolean
    ''' <summary>
    ''' The Integer defaults to 0, and its type allows negative numbers because no range is enforced
    ''' here.
    ''' </summary>
    Public Property SSF_JumpRangeOnlyValue As Integer


    ''' <summary>
    ''' The RGF block mirrors the SSF block member for member, with the same suffixes and types, so
    ''' the two sets can hold different settings on the same instance.
    ''' </summary>
    Public Property RGF_StarNameActive As Boolean
    Public Property RGF_StarNameValue As String

    Public Property RGF_SystemStateActive As Boolean
    Public Property RGF_SystemStateValue As String

    Public Property RGF_StarClassActive As Boolean
    Public Property RGF_StarClassValue As String

    Public Property RGF_FactionActive As Boolean
    Public Property RGF_FactionValue As String

    Public Property RGF_FactionStateActive As Boolean
    Public Property RGF_FactionStateValue As String

    Public Property RGF_EconomyActive As Boolean
    Public Property RGF_EconomyValue As String

    Public Property RGF_GovernmentActive As Boolean
    Public Property RGF_GovernmentValue As String

    Public Property RGF_SecurityActive As Boolean
    Public Property RGF_SecurityValue As String

    Public Property RGF_AllegianceActive As Boolean
    Public Property RGF_AllegianceValue As String

    Public Property RGF_InnerSystemLocsActive As Boolean
    Public Property RGF_InnerSystemLocsValue As String

    Public Property RGF_ServicesActive As Boolean
    Public Property RGF_ServicesValue As String

    Public Property RGF_StarNoteActive As Boolean
    Public Property RGF_StarNoteValue As String

    Public Property RGF_HasExploredActive As Boolean
    Public Property RGF_HasLandablesActive As Boolean
    Public Property RGF_HasNotesActive As Boolean
    Public Property RGF_HasUnregisteredActive As Boolean
    Public Property RGF_HasRegisteredActive As Boolean

    Public Property RGF_PopulatedOnlyActive As Boolean
    Public Property RGF_ScoopableOnlyActive As Boolean
    Public Property RGF_JumpRangeOnlyActive As Boolean
    Public Property RGF_JumpRangeOnlyValue As Integer


    ''' <summary>
    ''' TMF keeps its own set. It shares the StarName, Faction, FactionState, Economy, Allegiance
    ''' and Services pairs with SSF and RGF, and adds market and station pairs in place of the
    ''' star-system ones.
    ''' </summary>
    Public Property TMF_StarNameActive As Boolean
    Public Property TMF_StarNameValue As String

    Public Property TMF_MarketNameActive As Boolean
    Public Property TMF_MarketNameValue As String

    Public Property TMF_StationTypeActive As Boolean
    Public Property TMF_StationTypeValue As String

    Public Property TMF_FactionActive As Boolean
    Public Property TMF_FactionValue As String

    Public Property TMF_FactionStateActive As Boolean
    Public Property TMF_FactionStateValue As String

    Public Property TMF_EconomyActive As Boolean
    Public Property TMF_EconomyValue As String

    Public Property TMF_DistanceLSActive As Boolean
    ''' <summary>
    ''' Unlike most values here, the DistanceLS and LUpdate values are Integers, so they start at 0
    ''' rather than Nothing and can't hold an empty state apart from their flag.
    ''' </summary>
    Public Property TMF_DistanceLSValue As Integer

    Public Property TMF_LUpdateActive As Boolean
    Public Property TMF_LUpdateValue As Integer

    Public Property TMF_AllegianceActive As Boolean
    Public Property TMF_AllegianceValue As String

    Public Property TMF_ServicesActive As Boolean
    Public Property TMF_ServicesValue As String

    Public Property TMF_MarketNoteActive As Boolean
    Public Property TMF_MarketNoteValue As String

    ''' <summary>
    ''' These are flag-only settings, like the Has flags in the SSF and RGF blocks.
    ''' </summary>
    Public Property TMF_HasHangarActive As Boolean
    Public Property TMF_HasRareActive As Boolean
    Public Property TMF_HasNotesActive As Boolean

    Public Property TMF_VisitedOnlyActive As Boolean
    Public Property TMF_JumpRangeOnlyActive As Boolean
    Public Property TMF_JumpRangeOnlyValue As Integer


    ''' <summary>
    ''' SLF is the smallest set, with StarName, LocName, Type, Security, Note and PlanetName pairs.
    ''' </summary>
    Public Property SLF_StarNameActive As Boolean
    Public Property SLF_StarNameValue As String

    Public Property SLF_LocNameActive As Boolean
    Public Property SLF_LocNameValue As String

    Public Property SLF_TypeActive As Boolean
    Public Property SLF_TypeValue As String

    Public Property SLF_SecurityActive As Boolean
    Public Property SLF_SecurityValue As String

    Public Property SLF_NoteActive As Boolean
    Public Property SLF_NoteValue As String

    Public Property SLF_PlanetNameActive As Boolean
    Public Property SLF_PlanetNameValue As String

    ''' <summary>
    ''' SLF_PlanetOnlyActive and SLF_SpaceOnlyActive are independent Booleans, and nothing in the
    ''' class stops both from being True at once.
    ''' </summary>
    Public Property SLF_PlanetOnlyActive As Boolean
    Public Property SLF_HasNotesActive As Boolean
    Public Property SLF_SpaceOnlyActive As Boolean

    ''' <summary>
    ''' Every block ends with a JumpRangeOnly flag and Integer value pair, which default to False
    ''' and 0.
    ''' </summary>
    Public Property SLF_JumpRangeOnlyActive As Boolean
    Public Property SLF_JumpRangeOnlyValue As Integer

End Class
