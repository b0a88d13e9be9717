''' <summary>
''' Holds a 64-bit integer, a 32-bit integer and a byte, all set together at construction and
''' afterwards read or replaced one by one through properties that do no checking.
''' </summary>
Friend Class msSubTask
    ''' <summary>
    ''' With no parameterless constructor, each instance needs all three values up front.
    ''' </summary>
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
