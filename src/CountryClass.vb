''' <summary>
''' Holds the reference data for one country entry: prefix, name, continent, CQ and IARU zones,
''' coordinates, time correction, three flags and a DXCC number, each stored in a private field
''' behind a plain property. Init resets the entry through ClearProperties. CountryDescription reads
''' the properties back to build a one-line summary, and treats an empty prefix as the sign that no
''' country was found.
''' </summary>
Public Class CountryClass
    Private mvarName As String
    Private mvarCQZone As Integer
    Private mvarIARUZone As Integer
    Private mvarContinent As String
    Private mvarGMTCorrection As Double
    Private mvarIsSpecificCQZone As Boolean
    Private mvarIsSpecificIARUZone As Boolean
    Private mvarIsStarred As Boolean
    Private mvarLatitude As Double
    Private mvarLongitude As Double
    Private mvarCountryPrefix As String
    Private mvarDXCCID As Integer
    ''' <summary>
    ''' Call this before reusing an instance so values from the previous lookup do not carry over;
    ''' the three Boolean flags are left as they are.
    ''' </summary>
    Public Sub Init()
        ClearProperties()
    End Sub

    Public Property CountryPrefix() As String
        Get
            CountryPrefix = mvarCountryPrefix
        End Get
        Set(ByVal Value As String)
            mvarCountryPrefix = Value
        End Set
    End Property

    Public Property Latitude() As Double
        Get
            Latitude = mvarLatitude
        End Get
        Set(ByVal Value As Double)
            mvarLatitude = Value
        End Set
    End Property

    Public Property Longitude() As Double
        Get
            Longitude = mvarLongitude
        End Get
        Set(ByVal Value As Double)
            mvarLongitude = Value
        End Set
    End Property

    Public Property IsStarred() As Boolean
        Get
            IsStarred = mvarIsStarred
        End Get
        Set(ByVal Value As Boolean)
            mvarIsStarred = Value
        End Set
    End Property

    Public Property IsSpecificIARUZone() As Boolean
        Get
            IsSpecificIARUZone = mvarIsSpecificIARUZone
        End Get
        Set(ByVal Value As Boolean)
            mvarIsSpecificIARUZone = Value
        End Set
    End Property


    Public Property IsSpecificCQZone() As Boolean
        Get
            IsSpecificCQZone = mvarIsSpecificCQZone
        End Get
        Set(ByVal Value As Boolean)
            mvarIsSpecificCQZone = Value
        End Set
    End Property

    Public Property GMTCorrection() As Double
        Get
            GMTCorrection = mvarGMTCorrection
        End Get
        Set(ByVal Value As Double)
            mvarGMTCorrection = Value
        End Set
    End Property

    Public Property Continent() As String
        Get
            Continent = mvarContinent
        End Get
        Set(ByVal Value As String)
            mvarContinent = Value
        End Set
    End Property

    Public Property IARUZone() As Integer
        Get
            IARUZone = mvarIARUZone
        End Get
        Set(ByVal Value As Integer)
            mvarIARUZone = Value
        End Set
    End Property

    Public Property CQZone() As Integer
        Get
            CQZone = mvarCQZone
        End Get
        Set(ByVal Value As Integer)
            mvarCQZone = Value
        End Set
    End Property

    Public Property Name() As String
        Get
            Name = mvarName
        End Get
        Set(ByVal Value As String)
            mvarName = Value
        End Set
    End Property

    Public Property DXCCID() As Integer
        Get
            DXCCID = mvarDXCCID
        End Get
        Set(ByVal Value As Integer)
            mvarDXCCID = Value
        End Set
    End Property

    Public Function CountryDescription() As String
        ' Starting from the empty string means a caller gets "" rather than Nothing when the
        ' prefix is missing.
        CountryDescription = ""
        ' In VB, a prefix that was never set (Nothing) also compares equal to "", so it is treated
        ' as not found as well.
        If CountryPrefix = "" Then
            'country not found
        Else
            'country found
            CountryDescription = CountryPrefix & ": " & Continent & "/" & Name
            ' Only the CQ zone is shown; the IARU zone, coordinates and time correction are not
            ' part of the text.
            CountryDescription = CountryDescription & ", Zn " & CQZone & ", DXCC: " & DXCCID
        End If
    End Function
    ''' <summary>
    ''' Assigns through the public properties and resets only the string and numeric values;
    ''' IsStarred, IsSpecificCQZone and IsSpecificIARUZone keep their current values.
    ''' </summary>
    Private Sub ClearProperties()
        CountryPrefix = ""
        Name = ""
        CQZone = 0
        IARUZone = 0
        Continent = ""
        Latitude = 0
        Longitude = 0
        GMTCorrection = 0
        DXCCID = 0
    End Sub
End Class
