''' <summary>
''' Holds the settings and live figures for one relay run as plain read-write properties. These
''' cover a center star given by ID and name, two separately held sphere range values, a completion
''' flag, local versus assigned core and RAM figures, and current loads. Each property reads and
''' writes its own backing field with no validation, conversion or change notification, so callers
''' can set values in any order and must read the getters again to see updates. The nested
''' UpdateTasks object is created with each instance and groups the per-category flags.
''' ProcessStatus is a separate nested type that no field of this class holds.
''' </summary>
Public Class EDDB_Relay_Live
    Private _CenterStarID As Integer
    Private _CenterStarName As String
    ''' <summary>
    ''' Only stored here; nothing in this class chooses between the range values based on it.
    ''' </summary>
    Private _AdaptiveSphere As Boolean
    ''' <summary>
    ''' Kept apart from _SphereRangeLS: setting one never recalculates the other, so a caller that
    ''' uses both must keep the pair consistent.
    ''' </summary>
    Private _SphereRangeLY As Double
    Private _SphereRangeLS As Double
    ''' <summary>
    ''' False until some caller sets it, and nothing in the class clears it again, so a reused
    ''' instance keeps True from an earlier run unless a caller resets it.
    ''' </summary>
    Private _CalcComplete As Boolean
    Private _LocalCores As Integer
    ''' <summary>
    ''' Stored as given, with no tie to _LocalCores; a value above the local count or below zero is
    ''' accepted unchanged.
    ''' </summary>
    Private _AssignedCores As Integer
    Private _LocalRAM As Decimal
    Private _AssignedRAM As Decimal
    ''' <summary>
    ''' Decimal keeps assigned fractions exactly, so 37.5 reads back as 37.5 with no binary
    ''' rounding.
    ''' </summary>
    Private _CurrentCPULoad As Decimal
    Private _CurrentRAMLoad As Decimal
    ''' <summary>
    ''' Created with the instance, so Tasks is not Nothing on a new object and every flag starts
    ''' False; assigning Nothing through the setter removes that guarantee.
    ''' </summary>
    Private _Tasks As New UpdateTasks

    Public Property CenterStarID As Integer
        Get
            Return _CenterStarID
        End Get
        Set(ByVal Value As Integer)
            _CenterStarID = Value
        End Set
    End Property
    Public Property CenterStarName As String
        Get
            Return _CenterStarName
        End Get
        Set(ByVal Value As String)
            _CenterStarName = Value
        End Set
    End Property
    Public Property AdaptiveSphere As Boolean
        Get
            Return _AdaptiveSphere
        End Get
        Set(ByVal Value As Boolean)
            _AdaptiveSphere = Value
        End Set
    End Property
    Public Property SphereRangeLY As Double
        Get
            Return _SphereRangeLY
        End Get
        Set(ByVal Value As Double)
            _SphereRangeLY = Value
        End Set
    End Property
    Public Property SphereRangeLS As Double
        Get
            Return _SphereRangeLS
        End Get
        Set(ByVal Value As Double)
            _SphereRangeLS = Value
        End Set
    End Property
    Public Property CalcComplete As Boolean
        Get
            Return _CalcComplete
        End Get
        Set(ByVal Value As Boolean)
            _CalcComplete = Value
        End Set
    End Property
    Public Property LocalCores As Integer
        Get
            Return _LocalCores
        End Get
        Set(ByVal Value As Integer)
            _LocalCores = Value
        End Set
    End Property
    Public Property AssignedCores As Integer
        Get
            Return _AssignedCores
        End Get
        Set(ByVal Value As Integer)
            _AssignedCores = Value
        End Set
    End Property
    Public Property LocalRAM As Decimal
        Get
            Return _LocalRAM
        End Get
        Set(ByVal Value As Decimal)
            _LocalRAM = Value
        End Set
    End Property
    Public Property AssignedRAM As Decimal
        Get
            Return _AssignedRAM
        End Get
        Set(ByVal Value As Decimal)
            _AssignedRAM = Value
        End Set
    End Property
    Public Property CurrentCPULoad As Decimal
        Get
            Return _CurrentCPULoad
        End Get
        Set(ByVal Value As Decimal)
            _CurrentCPULoad = Value
        End Set
    End Property
    Public Property CurrentRAMLoad As Decimal
        Get
            Return _CurrentRAMLoad
        End Get
        Set(ByVal Value As Decimal)
            _CurrentRAMLoad = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns the held object itself, not a copy, so setting Tasks.StarSystem through this getter
    ''' changes the flags of this instance.
    ''' </summary>
    Public Property Tasks As UpdateTasks
        Get
            Return _Tasks
        End Get
        Set(ByVal Value As UpdateTasks)
            _Tasks = Value
        End Set
    End Property
    ''' <summary>
    ''' Six independent Boolean flags, one per update category; all default to False, and setting
    ''' one leaves the others unchanged.
    ''' </summary>
    Public Class UpdateTasks
        Private _StarSystem As Boolean
        Private _Commodity_Prices As Boolean
        Private _TradeStations_Data As Boolean
        Private _TradeStations_Outfitting As Boolean
        Private _TradeStations_Shipyard As Boolean
        Private _TrackedFactions As Boolean

        Public Property StarSystem As Boolean
            Get
                Return _StarSystem
            End Get
            Set(ByVal Value As Boolean)
                _StarSystem = Value
            End Set
        End Property
        Public Property Commodity_Prices As Boolean
            Get
                Return _Commodity_Prices
            End Get
            Set(ByVal Value As Boolean)
                _Commodity_Prices = Value
            End Set
        End Property
        Public Property TradeStations_Data As Boolean
            Get
                Return _TradeStations_Data
            End Get
            Set(ByVal Value As Boolean)
                _TradeStations_Data = Value
            End Set
        End Property
        Public Property TradeStations_Outfitting As Boolean
            Get
                Return _TradeStations_Outfitting
            End Get
            Set(ByVal Value As Boolean)
                _TradeStations_Outfitting = Value
            End Set
        End Property
        Public Property TradeStations_Shipyard As Boolean
            Get
                Return _TradeStations_Shipyard
            End Get
            Set(ByVal Value As Boolean)
                _TradeStations_Shipyard = Value
            End Set
        End Property
        Public Property TrackedFactions As Boolean
            Get
                Return _TrackedFactions
            End Get
            Set(ByVal Value As Boolean)
                _TrackedFactions = Value
            End Set
        End Property
    End Class
    ''' <summary>
    ''' Each instance keeps its own DistanceReady flag, which is False until set. Reach it by the
    ''' qualified name EDDB_Relay_Live.ProcessStatus, since an EDDB_Relay_Live object creates none.
    ''' </summary>
    Public Class ProcessStatus
        Private _DistanceReady As Boolean
        Public Property DistanceReady As Boolean
            Get
                Return _DistanceReady
            End Get
            Set(ByVal Value As Boolean)
                _DistanceReady = Value
            End Set
        End Property
    End Class
End Class
