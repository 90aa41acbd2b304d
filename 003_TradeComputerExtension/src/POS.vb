''' <summary>
''' Groups one ElementState object per named element, plus a ShipState text and a note flag.
''' DESState below carries the same fields plus Course and FuelAt, with Mode in place of ShipState.
''' Each ElementState is a public field created per instance, so two POSState objects never share
''' one. Any caller can still replace such a field or set it to Nothing.
''' </summary>
Public Class POSState
    Public Allegiance As New ElementState
    Public FactionState As New ElementState
    Public Economy As New ElementState
    Public Faction As New ElementState
    Public StarSystem As New ElementState
    Public Location As New ElementState
    Public LocationType As New ElementState
    Public Security As New ElementState
    Public Distance As New ElementState
    Public BuyPrice As New ElementState
    Public SellPrice As New ElementState
    Public TradeGood As New ElementState
    Public LastUpdate As New ElementState
    Public SOK As New ElementState
    Public Visits As New ElementState
    ''' <summary>
    ''' Starts as an empty string, so reads before any assignment return "" rather than Nothing.
    ''' </summary>
    Private _ShipState As String = ""
    Private _NoteAvailable As Boolean = False
    Public Property ShipState As String
        Get
            Return _ShipState
        End Get
        Set(ByVal Value As String)
            _ShipState = Value
        End Set
    End Property
    Public Property NoteAvailable As Boolean
        Get
            Return _NoteAvailable
        End Get
        Set(ByVal Value As Boolean)
            _NoteAvailable = Value
        End Set
    End Property
End Class
''' <summary>
''' Same layout as POSState apart from Course, FuelAt and Mode, but the two classes share no base
''' type, so code handling both must address each one separately.
''' </summary>
Public Class DESState
    Public Allegiance As New ElementState
    Public FactionState As New ElementState
    Public Economy As New ElementState
    Public Faction As New ElementState
    Public StarSystem As New ElementState
    Public Location As New ElementState
    Public LocationType As New ElementState
    Public Security As New ElementState
    Public Distance As New ElementState
    Public BuyPrice As New ElementState
    Public SellPrice As New ElementState
    Public TradeGood As New ElementState
    Public Course As New ElementState
    Public SOK As New ElementState
    Public Visits As New ElementState
    ''' <summary>
    ''' Created per instance like the fields above; New ElementState requires a constructor that can
    ''' be called without arguments.
    ''' </summary>
    Public FuelAt As New ElementState
    Public LastUpdate As New ElementState
    Private _Mode As String = ""
    Private _NoteAvailable As Boolean = False
    Public Property Mode As String
        Get
            Return _Mode
        End Get
        Set(ByVal Value As String)
            _Mode = Value
        End Set
    End Property
    Public Property NoteAvailable As Boolean
        Get
            Return _NoteAvailable
        End Get
        Set(ByVal Value As Boolean)
            _NoteAvailable = Value
        End Set
    End Property
End Class
