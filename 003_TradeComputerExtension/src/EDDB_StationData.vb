''' <summary>
''' Describes one station as read-write properties: its identity and system key, an update value,
''' political fields and a distance. It also holds service flags and lists of economies, module ids,
''' ship names, states and prohibited commodities. Every property stores and returns its backing
''' field unchanged, and the collection properties hand out the live lists, so edits made through a
''' getter alter the record. Flags and lists are set independently: a False Has_shipyard does not
''' empty Selling_ships, and a filled list does not set its flag, so consumers needing both must
''' check both. String fields start as Nothing, unlike the empty-string defaults in StarSystem_Data.
''' </summary>
Public Class EDDB_StationData
    Private _Id As Long 'key
    Private _Name As String
    ''' <summary>
    ''' Same Long type as EDDB_StarSystemData.Id, so the two compare directly without conversion.
    ''' </summary>
    Private _System_id As Long
    Private _Updated_at As Long
    Private _Government As String
    Private _Allegiance As String
    ''' <summary>
    ''' Integer, so no fraction is kept; with Option Strict Off, assigning 12.6 from a Double rounds
    ''' it to 13.
    ''' </summary>
    Private _Distance_to_star As Integer
    Private _Has_market As Boolean
    ''' <summary>
    ''' Each list field starts empty, so a new station reports no economies, modules, ships, states
    ''' or prohibited goods rather than Nothing.
    ''' </summary>
    Private _Economies As New List(Of String)
    Private _Type As String
    Private _Has_refuel As Boolean
    Private _Has_rearm As Boolean
    Private _Has_repair As Boolean
    Private _Has_outfitting As Boolean
    ''' <summary>
    ''' Holds Integer entries, whereas _Selling_ships holds Strings, so code comparing or joining
    ''' the two lists must handle each element type separately.
    ''' </summary>
    Private _Selling_modules As New List(Of Integer)
    Private _Has_shipyard As Boolean
    Private _Selling_ships As New List(Of String)
    ''' <summary>
    ''' Integer, narrower than the Long keys above; a Long id over 2,147,483,647 does not fit here.
    ''' </summary>
    Private _Controlling_minor_faction_id As Integer
    ''' <summary>
    ''' Holds EDDB_StationData.State items, not EDDB_StarSystemData.State, even though both nested
    ''' types have Id and Name.
    ''' </summary>
    Private _States As New List(Of State)
    Private _Prohibited_commodities As New List(Of String)
    ''' <summary>
    ''' Long, stored as set; zero is also the default, so a record that was never assigned shows 0
    ''' here.
    ''' </summary>
    Private _Ed_market_id As Long

    Public Property Id As Long
        Get
            Return _Id
        End Get
        Set(ByVal Value As Long)
            _Id = Value
        End Set
    End Property
    Public Property Name As String
        Get
            Return _Name
        End Get
        Set(ByVal Value As String)
            _Name = Value
        End Set
    End Property
    Public Property System_id As Long
        Get
            Return _System_id
        End Get
        Set(ByVal Value As Long)
            _System_id = Value
        End Set
    End Property
    Public Property Updated_at As Long
        Get
            Return _Updated_at
        End Get
        Set(ByVal Value As Long)
            _Updated_at = Value
        End Set
    End Property
    Public Property Government As String
        Get
            Return _Government
        End Get
        Set(ByVal Value As String)
            _Government = Value
        End Set
    End Property
    Public Property Allegiance As String
        Get
            Return _Allegiance
        End Get
        Set(ByVal Value As String)
            _Allegiance = Value
        End Set
    End Property
    Public Property Distance_to_star As Integer
        Get
            Return _Distance_to_star
        End Get
        Set(ByVal Value As Integer)
            _Distance_to_star = Value
        End Set
    End Property
    Public Property Has_market As Boolean
        Get
            Return _Has_market
        End Get
        Set(ByVal Value As Boolean)
            _Has_market = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns the list object itself, so callers adding to it change this record; after Nothing is
    ''' assigned through the setter, later getters return Nothing.
    ''' </summary>
    Public Property Economies As List(Of String)
        Get
            Return _Economies
        End Get
        Set(ByVal Value As List(Of String))
            _Economies = Value
        End Set
    End Property
    Public Property Type As String
        Get
            Return _Type
        End Get
        Set(ByVal Value As String)
            _Type = Value
        End Set
    End Property
    Public Property Has_refuel As Boolean
        Get
            Return _Has_refuel
        End Get
        Set(ByVal Value As Boolean)
            _Has_refuel = Value
        End Set
    End Property
    Public Property Has_rearm As Boolean
        Get
            Return _Has_rearm
        End Get
        Set(ByVal Value As Boolean)
            _Has_rearm = Value
        End Set
    End Property
    Public Property Has_repair As Boolean
        Get
            Return _Has_repair
        End Get
        Set(ByVal Value As Boolean)
            _Has_repair = Value
        End Set
    End Property
    Public Property Has_outfitting As Boolean
        Get
            Return _Has_outfitting
        End Get
        Set(ByVal Value As Boolean)
            _Has_outfitting = Value
        End Set
    End Property
    Public Property Selling_modules As List(Of Integer)
        Get
            Return _Selling_modules
        End Get
        Set(ByVal Value As List(Of Integer))
            _Selling_modules = Value
        End Set
    End Property
    Public Property Has_shipyard As Boolean
        Get
            Return _Has_shipyard
        End Get
        Set(ByVal Value As Boolean)
            _Has_shipyard = Value
        End Set
    End Property
    Public Property Selling_ships As List(Of String)
        Get
            Return _Selling_ships
        End Get
        Set(ByVal Value As List(Of String))
            _Selling_ships = Value
        End Set
    End Property
    Public Property Controlling_minor_faction_id As Integer
        Get
            Return _Controlling_minor_faction_id
        End Get
        Set(ByVal Value As Integer)
            _Controlling_minor_faction_id = Value
        End Set
    End Property
    Public Property States As List(Of State)
        Get
            Return _States
        End Get
        Set(ByVal Value As List(Of State))
            _States = Value
        End Set
    End Property
    Public Property Prohibited_commodities As List(Of String)
        Get
            Return _Prohibited_commodities
        End Get
        Set(ByVal Value As List(Of String))
            _Prohibited_commodities = Value
        End Set
    End Property
    Public Property Ed_market_id As Long
        Get
            Return _Ed_market_id
        End Get
        Set(ByVal Value As Long)
            _Ed_market_id = Value
        End Set
    End Property
    ''' <summary>
    ''' Each State pairs an Integer Id with a Name; duplicates in _States are not rejected, since a
    ''' List(Of State) accepts any number of equal entries.
    ''' </summary>
    Public Class State
        Private _Id As Integer
        Private _Name As String
        Public Property Id As Integer
            Get
                Return _Id
            End Get
            Set(ByVal Value As Integer)
                _Id = Value
            End Set
        End Property
        Public Property Name As String
            Get
                Return _Name
            End Get
            Set(ByVal Value As String)
                _Name = Value
            End Set
        End Property
    End Class
End Class
