''' <summary>
''' Holds one star system's data as read-write properties: identity, three coordinates, a note, a
''' class number, political fields, population, a LastUpdate value, ids, a Distance and a Visits
''' count. Every field is given an explicit start value, so a new instance reads 0 or an empty
''' string everywhere rather than Nothing. Distance is only stored, and no member computes it from
''' the coordinates. Callers therefore must set it themselves after filling X_coordinate,
''' Y_coordinate and Z_coordinate.
''' </summary>
Public Class StarSystem_Data
    ''' <summary>
    ''' Integer, narrower than the Long Id of EDDB_StarSystemData; a Long id over 2,147,483,647
    ''' cannot be stored here.
    ''' </summary>
    Private _ID As Integer = 0
    Private _Name As String = ""
    ''' <summary>
    ''' 0.0F is a Single literal widened to Double; zero converts exactly, so all three coordinates
    ''' start at 0.0.
    ''' </summary>
    Private _X_coordinate As Double = 0.0F
    Private _Y_coordinate As Double = 0.0F
    Private _Z_coordinate As Double = 0.0F
    ''' <summary>
    ''' Integer with no range check; the setter keeps any value it receives.
    ''' </summary>
    Private _SOK_State As Integer = 0
    Private _Note As String = ""

    ''' <summary>
    ''' Stored as an Integer; the class keeps no mapping between this number and any text form.
    ''' </summary>
    Private _StarClass As Integer = 0

    Private _Faction As String = ""
    Private _FactionState As String = ""
    Private _Government As String = ""
    Private _Security As String = ""
    Private _Economy As String = ""
    Private _Allegiance As String = ""
    ''' <summary>
    ''' Long, matching EDDB_StarSystemData.Population, so values copy across without narrowing.
    ''' </summary>
    Private _Population As Long = 0

    ''' <summary>
    ''' Integer, whereas EDDB_StarSystemData.Updated_at is Long, so a copied value above
    ''' 2,147,483,647 does not fit here.
    ''' </summary>
    Private _LastUpdate As Integer = 0

    Private _PowerID As Integer = 0
    ''' <summary>
    ''' Long, the same type as EDDB_StarSystemData.Ed_system_address.
    ''' </summary>
    Private _AddressID As Long = 0

    ''' <summary>
    ''' Defaults to 0.0 and changes only through the setter, so a stale value stays until the caller
    ''' recomputes and assigns it.
    ''' </summary>
    Private _Distance As Double = 0.0F

    ''' <summary>
    ''' Starts at 0, and the setter replaces the count outright, so counting a visit means reading,
    ''' adding one and writing back: 3 becomes 4.
    ''' </summary>
    Private _Visits As Integer = 0

    Public Property ID As Integer
        Get
            Return _ID
        End Get
        Set(ByVal Value As Integer)
            _ID = Value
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
    Public Property X_coordinate As Double
        Get
            Return _X_coordinate
        End Get
        Set(ByVal Value As Double)
            _X_coordinate = Value
        End Set
    End Property
    Public Property Y_coordinate As Double
        Get
            Return _Y_coordinate
        End Get
        Set(ByVal Value As Double)
            _Y_coordinate = Value
        End Set
    End Property
    Public Property Z_coordinate As Double
        Get
            Return _Z_coordinate
        End Get
        Set(ByVal Value As Double)
            _Z_coordinate = Value
        End Set
    End Property
    Public Property SOK_State As Integer
        Get
            Return _SOK_State
        End Get
        Set(ByVal Value As Integer)
            _SOK_State = Value
        End Set
    End Property
    Public Property Note As String
        Get
            Return _Note
        End Get
        Set(ByVal Value As String)
            _Note = Value
        End Set
    End Property
    Public Property StarClass As Integer
        Get
            Return _StarClass
        End Get
        Set(ByVal Value As Integer)
            _StarClass = Value
        End Set
    End Property
    Public Property Faction As String
        Get
            Return _Faction
        End Get
        Set(ByVal Value As String)
            _Faction = Value
        End Set
    End Property
    Public Property FactionState As String
        Get
            Return _FactionState
        End Get
        Set(ByVal Value As String)
            _FactionState = Value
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
    Public Property Security As String
        Get
            Return _Security
        End Get
        Set(ByVal Value As String)
            _Security = Value
        End Set
    End Property
    Public Property Economy As String
        Get
            Return _Economy
        End Get
        Set(ByVal Value As String)
            _Economy = Value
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
    Public Property Population As Long
        Get
            Return _Population
        End Get
        Set(ByVal Value As Long)
            _Population = Value
        End Set
    End Property
    Public Property LastUpdate As Integer
        Get
            Return _LastUpdate
        End Get
        Set(ByVal Value As Integer)
            _LastUpdate = Value
        End Set
    End Property
    Public Property PowerID As Integer
        Get
            Return _PowerID
        End Get
        Set(ByVal Value As Integer)
            _PowerID = Value
        End Set
    End Property
    Public Property AddressID As Long
        Get
            Return _AddressID
        End Get
        Set(ByVal Value As Long)
            _AddressID = Value
        End Set
    End Property
    Public Property Distance As Double
        Get
            Return _Distance
        End Get
        Set(ByVal Value As Double)
            _Distance = Value
        End Set
    End Property
    Public Property Visits As Integer
        Get
            Return _Visits
        End Get
        Set(ByVal Value As Integer)
            _Visits = Value
        End Set
    End Property
End Class
