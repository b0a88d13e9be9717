''' <summary>
''' Stores the same three fields as msSubTask with identical types, constructor and accessors, so
''' instances of either class are filled and read the same way, though the two types are not
''' interchangeable.
''' </summary>
Friend Class mstKreis
    Sub New(ParameterA As Int64, ParameterB As Int32, ParameterC As Byte)
        m_ParameterA = ParameterA
        m_ParameterB = ParameterB
        m_ParameterC = ParameterC
    End Sub
    Private m_ParameterA As Int64
    Public Property ParameterA As Int64
        Get
            Return m_ParameterA
        End Get
        Set(value As Int64)
            m_ParameterA = value
        End Set
    End Property
    Private m_ParameterB As Int32
    Public Property ParameterB As Int32
        Get
            Return m_ParameterB
        End Get
        Set(value As Int32)
            m_ParameterB = value
        End Set
    End Property
    ''' <summary>
    ''' Byte storage limits this value to 0 through 255.
    ''' </summary>
    Private m_ParameterC As Byte
    Public Property ParameterC As Byte
        Get
            Return m_ParameterC
        End Get
        Set(value As Byte)
            m_ParameterC = value
        End Set
    End Property
End Class
