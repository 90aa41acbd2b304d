' Describes one star system record as read-write properties: its key, name, update value,
' population, political fields and a list of named states. Newtonsoft.Json is imported, and no
' attributes rename members, so that library maps keys to these property names and matches them
' case-insensitively when reading. The nested State entries each pair an Integer Id with a Name.
Imports Newtonsoft.Json
Public Class EDDB_StarSystemData
    ''' <summary>
    ''' Long, so values past Integer.MaxValue (2,147,483,647) fit; copying one into an Integer field
    ''' such as StarSystem_Data.ID needs a narrowing conversion.
    ''' </summary>
    Private _Id As Long 'key
    Private _Name As String
    ''' <summary>
    ''' Long, stored exactly as set, with no unit or conversion applied here.
    ''' </summary>
    Private _Updated_at As Long
    Private _Population As Long
    Private _Government As String
    Private _Allegiance As String
    Private _Controlling_minor_faction As String
    ''' <summary>
    ''' Starts as an empty list, so a new record can be enumerated without a null check; a
    ''' serializer or caller assigning Nothing through States removes that.
    ''' </summary>
    Private _States As New List(Of State)
    Private _Security As String
    Private _Primary_economy As String
    Private _Power As String
    Private _Ed_system_address As Long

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
    Public Property Updated_at As Long
        Get
            Return _Updated_at
        End Get
        Set(ByVal Value As Long)
            _Updated_at = Value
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
    Public Property Controlling_minor_faction As String
        Get
            Return _Controlling_minor_faction
        End Get
        Set(ByVal Value As String)
            _Controlling_minor_faction = Value
        End Set
    End Property
    ''' <summary>
    ''' The getter hands out the list itself, so calling Add or Clear on the result changes this
    ''' record.
    ''' </summary>
    Public Property States As List(Of State)
        Get
            Return _States
        End Get
        Set(ByVal Value As List(Of State))
            _States = Value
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
    Public Property Primary_economy As String
        Get
            Return _Primary_economy
        End Get
        Set(ByVal Value As String)
            _Primary_economy = Value
        End Set
    End Property
    Public Property Power As String
        Get
            Return _Power
        End Get
        Set(ByVal Value As String)
            _Power = Value
        End Set
    End Property
    Public Property Ed_system_address As Long
        Get
            Return _Ed_system_address
        End Get
        Set(ByVal Value As Long)
            _Ed_system_address = Value
        End Set
    End Property
    ''' <summary>
    ''' Separate from EDDB_StationData.State despite having the same members; the two types are not
    ''' interchangeable, so moving data between them takes a field-by-field copy.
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
