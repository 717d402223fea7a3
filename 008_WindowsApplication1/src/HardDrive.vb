''' <summary>
''' Holds five string values and one integer index in public fields, each mirrored by a read-write
''' property that passes values straight through with no checks, so reading or writing the field and
''' the property are the same thing.
''' </summary>
Class HardDrive
    Public m_model As String
    Public m_type As String
    Public m_serialNo As String
    Public m_DeviceID As String
    Public m_PNPDeviceID As String
    Public m_index As Integer

    ''' <summary>
    ''' Every string starts as Nothing rather than an empty string, so callers must test for Nothing
    ''' before using string members on a value that was never set.
    ''' </summary>
    Public Sub New()
        m_model = Nothing
        m_type = Nothing
        m_serialNo = Nothing
        m_DeviceID = Nothing
        m_PNPDeviceID = Nothing
        m_index = 0
    End Sub

    Public Property Model() As String
        Get
            Model = m_model
        End Get
        Set(ByVal Value As String)
            m_model = Value
        End Set
    End Property
    Public Property Type() As String
        Get
            Type = m_type
        End Get
        Set(ByVal Value As String)
            m_type = Value
        End Set
    End Property
    Public Property SerialNo() As String
        Get
            SerialNo = m_serialNo
        End Get
        Set(ByVal Value As String)
            m_serialNo = Value
        End Set
    End Property
    Public Property DeviceID() As String
        Get
            DeviceID = m_DeviceID
        End Get
        Set(ByVal Value As String)
            m_DeviceID = Value
        End Set
    End Property
    Public Property PNPDeviceID() As String
        Get
            PNPDeviceID = m_PNPDeviceID
        End Get
        Set(ByVal Value As String)
            m_PNPDeviceID = Value
        End Set
    End Property
    ''' <summary>
    ''' Defaults to 0, which cannot be told apart from an index explicitly set to zero.
    ''' </summary>
    Public Property index() As Integer
        Get
            index = m_index
        End Get
        Set(ByVal Value As Integer)
            m_index = Value
        End Set
    End Property
End Class
