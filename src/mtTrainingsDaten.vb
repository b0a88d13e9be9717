''' <summary>
''' Holds one training record: a Long time value, a duration and, for each of the seven slots LO,
''' MO, RO, LU, MU, RU and Ton, a type byte, a DateiPos integer, MW, Pkte and Qual values and a Max
''' value. The constructor takes all 44 values in that group order and stores them unchanged, and
''' each property then reads or replaces its field with no checks. CompareTo orders records by
''' TrainingsZeitpunkt alone, so sorting a collection of them puts the smallest time value first.
''' </summary>
Friend Class mtTrainingsDaten
    Implements IComparable

    ''' <summary>
    ''' Parameters come in blocks of seven in the fixed slot order LO, MO, RO, LU, MU, RU, Ton.
    ''' Neighbouring parameters share a type, so swapping two of them still compiles, and callers
    ''' must keep this order themselves.
    ''' </summary>
    Public Sub New(ByVal TrainingsZeitpunkt As Long, _
                   ByVal TrainingsDauer As Integer, _
                   ByVal TrainAufgTypLO As Byte, ByVal TrainAufgTypMO As Byte, ByVal TrainAufgTypRO As Byte, ByVal TrainAufgTypLU As Byte, ByVal TrainAufgTypMU As Byte, ByVal TrainAufgTypRU As Byte, ByVal TrainAufgTypTon As Byte, _
                   ByVal TrainAufgDateiPosLO As Integer, ByVal TrainAufgDateiPosMO As Integer, ByVal TrainAufgDateiPosRO As Integer, ByVal TrainAufgDateiPosLU As Integer, ByVal TrainAufgDateiPosMU As Integer, ByVal TrainAufgDateiPosRU As Integer, ByVal TrainAufgDateiPosTon As Integer, _
                   ByVal TrainAufgMW_LO As Short, ByVal TrainAufgMW_MO As Short, ByVal TrainAufgMW_RO As Short, ByVal TrainAufgMW_LU As Short, ByVal TrainAufgMW_MU As Short, ByVal TrainAufgMW_RU As Short, ByVal TrainAufgMW_Ton As Short, _
                   ByVal TrainAufgPkte_LO As Single, ByVal TrainAufgPkte_MO As Single, ByVal TrainAufgPkte_RO As Single, ByVal TrainAufgPkte_LU As Single, ByVal TrainAufgPkte_MU As Single, ByVal TrainAufgPkte_RU As Single, ByVal TrainAufgPkte_Ton As Single, _
                   ByVal TrainAufgQual_LO As Single, ByVal TrainAufgQual_MO As Single, ByVal TrainAufgQual_RO As Single, ByVal TrainAufgQual_LU As Single, ByVal TrainAufgQual_MU As Single, ByVal TrainAufgQual_RU As Single, ByVal TrainAufgQual_Ton As Single, _
                   ByVal TrainAufgMax_LO As Short, ByVal TrainAufgMax_MO As Short, ByVal TrainAufgMax_RO As Short, ByVal TrainAufgMax_LU As Short, ByVal TrainAufgMax_MU As Short, ByVal TrainAufgMax_RU As Short, ByVal TrainAufgMax_Ton As Short)
        ' Parameters 1 and 2. Nothing is validated here: a negative or zero time or duration is
        ' stored as given.
        Me.m_TrainingsZeitpunkt = TrainingsZeitpunkt
        Me.m_TrainingsDauer = TrainingsDauer

        ' Parameters 3 to 9, in slot order.
        Me.m_TrainAufgTypLO = TrainAufgTypLO
        Me.m_TrainAufgTypMO = TrainAufgTypMO
        Me.m_TrainAufgTypRO = TrainAufgTypRO
        Me.m_TrainAufgTypLU = TrainAufgTypLU
        Me.m_TrainAufgTypMU = TrainAufgTypMU
        Me.m_TrainAufgTypRU = TrainAufgTypRU
        Me.m_TrainAufgTypTon = TrainAufgTypTon

        ' Parameters 10 to 16, in slot order.
        Me.m_TrainAufgDateiPosLO = TrainAufgDateiPosLO
        Me.m_TrainAufgDateiPosMO = TrainAufgDateiPosMO
        Me.m_TrainAufgDateiPosRO = TrainAufgDateiPosRO
        Me.m_TrainAufgDateiPosLU = TrainAufgDateiPosLU
        Me.m_TrainAufgDateiPosMU = TrainAufgDateiPosMU
        Me.m_TrainAufgDateiPosRU = TrainAufgDateiPosRU
        Me.m_TrainAufgDateiPosTon = TrainAufgDateiPosTon

        ' Parameters 17 to 23, in slot order.
        Me.m_TrainAufgMW_LO = TrainAufgMW_LO
        Me.m_TrainAufgMW_MO = TrainAufgMW_MO
        Me.m_TrainAufgMW_RO = TrainAufgMW_RO
        Me.m_TrainAufgMW_LU = TrainAufgMW_LU
        Me.m_TrainAufgMW_MU = TrainAufgMW_MU
        Me.m_TrainAufgMW_RU = TrainAufgMW_RU
        Me.m_TrainAufgMW_Ton = TrainAufgMW_Ton

        ' Parameters 24 to 30, in slot order.
        Me.m_TrainAufgPkte_LO = TrainAufgPkte_LO
        Me.m_TrainAufgPkte_MO = TrainAufgPkte_MO
        Me.m_TrainAufgPkte_RO = TrainAufgPkte_RO
        Me.m_TrainAufgPkte_LU = TrainAufgPkte_LU
        Me.m_TrainAufgPkte_MU = TrainAufgPkte_MU
        Me.m_TrainAufgPkte_RU = TrainAufgPkte_RU
        Me.m_TrainAufgPkte_Ton = TrainAufgPkte_Ton

        ' Parameters 31 to 37, in slot order.
        Me.m_TrainAufgQual_LO = TrainAufgQual_LO
        Me.m_TrainAufgQual_MO = TrainAufgQual_MO
        Me.m_TrainAufgQual_RO = TrainAufgQual_RO
        Me.m_TrainAufgQual_LU = TrainAufgQual_LU
        Me.m_TrainAufgQual_MU = TrainAufgQual_MU
        Me.m_TrainAufgQual_RU = TrainAufgQual_RU
        Me.m_TrainAufgQual_Ton = TrainAufgQual_Ton

        ' Parameters 38 to 44, in slot order; the Ton value is the last constructor argument.
        Me.m_TrainAufgMax_LO = TrainAufgMax_LO
        Me.m_TrainAufgMax_MO = TrainAufgMax_MO
        Me.m_TrainAufgMax_RO = TrainAufgMax_RO
        Me.m_TrainAufgMax_LU = TrainAufgMax_LU
        Me.m_TrainAufgMax_MU = TrainAufgMax_MU
        Me.m_TrainAufgMax_RU = TrainAufgMax_RU
        Me.m_TrainAufgMax_Ton = TrainAufgMax_Ton


    End Sub

    ''' <summary>
    ''' CompareTo reads this field directly rather than through the property.
    ''' </summary>
    Private m_TrainingsZeitpunkt As Long
    ''' <summary>
    ''' This is the only value that CompareTo looks at. Changing it after the record has been placed
    ''' in a sorted list leaves that list out of order until it is sorted again.
    ''' </summary>
    Public Property TrainingsZeitpunkt() As Long
        Get
            Return Me.m_TrainingsZeitpunkt
        End Get
        Set(ByVal Value As Long)
            ' Stores the new time as given; no collection holding this record is told about the
            ' change.
            Me.m_TrainingsZeitpunkt = Value
        End Set
    End Property
    Private m_TrainingsDauer As Integer
    ''' <summary>
    ''' Stored as given and ignored by CompareTo, so two records that differ only in duration
    ''' compare as equal.
    ''' </summary>
    Public Property TrainingsDauer() As Integer
        Get
            Return Me.m_TrainingsDauer
        End Get
        Set(ByVal Value As Integer)
            Me.m_TrainingsDauer = Value
        End Set
    End Property

    'Aufgabentypen
    Private m_TrainAufgTypLO As Byte
    ''' <summary>
    ''' The type values are Bytes, so each holds 0 to 255. A caller value outside that range fails
    ''' in the caller's conversion before it reaches the setter.
    ''' </summary>
    Public Property TrainAufgTypLO() As Byte
        Get
            Return Me.m_TrainAufgTypLO
        End Get
        Set(ByVal Value As Byte)
            Me.m_TrainAufgTypLO = Value
        End Set
    End Property
    Private m_TrainAufgTypMO As Byte
    Public Property TrainAufgTypMO() As Byte
        Get
            Return Me.m_TrainAufgTypMO
        End Get
        Set(ByVal Value As Byte)
            Me.m_TrainAufgTypMO = Value
        End Set
    End Property
    Private m_TrainAufgTypRO As Byte
    Public Property TrainAufgTypRO() As Byte
        Get
            Return Me.m_TrainAufgTypRO
        End Get
        Set(ByVal Value As Byte)
            Me.m_TrainAufgTypRO = Value
        End Set
    End Property
    Private m_TrainAufgTypLU As Byte
    Public Property TrainAufgTypLU() As Byte
        Get
            Return Me.m_TrainAufgTypLU
        End Get
        Set(ByVal Value As Byte)
            Me.m_TrainAufgTypLU = Value
        End Set
    End Property
    Private m_TrainAufgTypMU As Byte
    Public Property TrainAufgTypMU() As Byte
        Get
            Return Me.m_TrainAufgTypMU
        End Get
        Set(ByVal Value As Byte)
            Me.m_TrainAufgTypMU = Value
        End Set
    End Property
    Private m_TrainAufgTypRU As Byte
    Public Property TrainAufgTypRU() As Byte
        Get
            Return Me.m_TrainAufgTypRU
        End Get
        Set(ByVal Value As Byte)
            Me.m_TrainAufgTypRU = Value
        End Set
    End Property
    Private m_TrainAufgTypTon As Byte
    ''' <summary>
    ''' The Ton slot has the same Byte range as the six other type slots.
    ''' </summary>
    Public Property TrainAufgTypTon() As Byte
        Get
            Return Me.m_TrainAufgTypTon
        End Get
        Set(ByVal Value As Byte)
            Me.m_TrainAufgTypTon = Value
        End Set
    End Property

    'Aufgabendateneinträge, die zu den Aufgaben gehören
    Private m_TrainAufgDateiPosLO As Integer
    ''' <summary>
    ''' Each DateiPos value is a plain Integer stored without any range check, so negative values
    ''' are kept as they are.
    ''' </summary>
    Public Property TrainAufgDateiPosLO() As Integer
        Get
            Return Me.m_TrainAufgDateiPosLO
        End Get
        Set(ByVal Value As Integer)
            Me.m_TrainAufgDateiPosLO = Value
        End Set
    End Property
    Private m_TrainAufgDateiPosMO As Integer
    Public Property TrainAufgDateiPosMO() As Integer
        Get
            Return Me.m_TrainAufgDateiPosMO
        End Get
        Set(ByVal Value As Integer)
            Me.m_TrainAufgDateiPosMO = Value
        End Set
    End Property
    Private m_TrainAufgDateiPosRO As Integer
    Public Property TrainAufgDateiPosRO() As Integer
        Get
            Return Me.m_TrainAufgDateiPosRO
        End Get
        Set(ByVal Value As Integer)
            Me.m_TrainAufgDateiPosRO = Value
        End Set
    End Property
    Private m_TrainAufgDateiPosLU As Integer
    Public Property TrainAufgDateiPosLU() As Integer
        Get
            Return Me.m_TrainAufgDateiPosLU
        End Get
        Set(ByVal Value As Integer)
            Me.m_TrainAufgDateiPosLU = Value
        End Set
    End Property
    Private m_TrainAufgDateiPosMU As Integer
    Public Property TrainAufgDateiPosMU() As Integer
        Get
            Return Me.m_TrainAufgDateiPosMU
        End Get
        Set(ByVal Value As Integer)
            Me.m_TrainAufgDateiPosMU = Value
        End Set
    End Property
    Private m_TrainAufgDateiPosRU As Integer
    Public Property TrainAufgDateiPosRU() As Integer
        Get
            Return Me.m_TrainAufgDateiPosRU
        End Get
        Set(ByVal Value As Integer)
            Me.m_TrainAufgDateiPosRU = Value
        End Set
    End Property
    Private m_TrainAufgDateiPosTon As Integer
    ''' <summary>
    ''' The Ton position is stored like the six other DateiPos values; nothing ties it to the
    ''' matching type or MW value.
    ''' </summary>
    Public Property TrainAufgDateiPosTon() As Integer
        Get
            Return Me.m_TrainAufgDateiPosTon
        End Get
        Set(ByVal Value As Integer)
            Me.m_TrainAufgDateiPosTon = Value
        End Set
    End Property

    'Messwerte der Aufgaben
    Private m_TrainAufgMW_LO As Short
    ''' <summary>
    ''' MW values are Shorts and hold -32768 to 32767; a larger value must be converted by the
    ''' caller, and that conversion throws.
    ''' </summary>
    Public Property TrainAufgMW_LO() As Short
        Get
            Return Me.m_TrainAufgMW_LO
        End Get
        Set(ByVal Value As Short)
            Me.m_TrainAufgMW_LO = Value
        End Set
    End Property
    Private m_TrainAufgMW_MO As Short
    Public Property TrainAufgMW_MO() As Short
        Get
            Return Me.m_TrainAufgMW_MO
        End Get
        Set(ByVal Value As Short)
            Me.m_TrainAufgMW_MO = Value
        End Set
    End Property
    Private m_TrainAufgMW_RO As Short
    Public Property TrainAufgMW_RO() As Short
        Get
            Return Me.m_TrainAufgMW_RO
        End Get
        Set(ByVal Value As Short)
            Me.m_TrainAufgMW_RO = Value
        End Set
    End Property
    Private m_TrainAufgMW_LU As Short
    Public Property TrainAufgMW_LU() As Short
        Get
            Return Me.m_TrainAufgMW_LU
        End Get
        Set(ByVal Value As Short)
            Me.m_TrainAufgMW_LU = Value
        End Set
    End Property
    Private m_TrainAufgMW_MU As Short
    Public Property TrainAufgMW_MU() As Short
        Get
            Return Me.m_TrainAufgMW_MU
        End Get
        Set(ByVal Value As Short)
            Me.m_TrainAufgMW_MU = Value
        End Set
    End Property
    Private m_TrainAufgMW_RU As Short
    Public Property TrainAufgMW_RU() As Short
        Get
            Return Me.m_TrainAufgMW_RU
        End Get
        Set(ByVal Value As Short)
            Me.m_TrainAufgMW_RU = Value
        End Set
    End Property
    Private m_TrainAufgMW_Ton As Short
    ''' <summary>
    ''' The Ton MW value has the same Short range as the other six MW values.
    ''' </summary>
    Public Property TrainAufgMW_Ton() As Short
        Get
            Return Me.m_TrainAufgMW_Ton
        End Get
        Set(ByVal Value As Short)
            Me.m_TrainAufgMW_Ton = Value
        End Set
    End Property


    'Erreichte Punktzahl der Aufgaben
    Private m_TrainAufgPkte_LO As Single
    ''' <summary>
    ''' Pkte values are Singles and keep about seven significant digits, so for example 16777217 is
    ''' stored as 16777216.
    ''' </summary>
    Public Property TrainAufgPkte_LO() As Single
        Get
            Return Me.m_TrainAufgPkte_LO
        End Get
        Set(ByVal Value As Single)
            Me.m_TrainAufgPkte_LO = Value
        End Set
    End Property
    Private m_TrainAufgPkte_MO As Single
    Public Property TrainAufgPkte_MO() As Single
        Get
            Return Me.m_TrainAufgPkte_MO
        End Get
        Set(ByVal Value As Single)
            Me.m_TrainAufgPkte_MO = Value
        End Set
    End Property
    Private m_TrainAufgPkte_RO As Single
    Public Property TrainAufgPkte_RO() As Single
        Get
            Return Me.m_TrainAufgPkte_RO
        End Get
        Set(ByVal Value As Single)
            Me.m_TrainAufgPkte_RO = Value
        End Set
    End Property
    Private m_TrainAufgPkte_LU As Single
    Public Property TrainAufgPkte_LU() As Single
        Get
            Return Me.m_TrainAufgPkte_LU
        End Get
        Set(ByVal Value As Single)
            Me.m_TrainAufgPkte_LU = Value
        End Set
    End Property
    Private m_TrainAufgPkte_MU As Single
    Public Property TrainAufgPkte_MU() As Single
        Get
            Return Me.m_TrainAufgPkte_MU
        End Get
        Set(ByVal Value As Single)
            Me.m_TrainAufgPkte_MU = Value
        End Set
    End Property
    Private m_TrainAufgPkte_RU As Single
    Public Property TrainAufgPkte_RU() As Single
        Get
            Return Me.m_TrainAufgPkte_RU
        End Get
        Set(ByVal Value As Single)
            Me.m_TrainAufgPkte_RU = Value
        End Set
    End Property
    Private m_TrainAufgPkte_Ton As Single
    ''' <summary>
    ''' The Ton points have the same Single precision as the other six Pkte values.
    ''' </summary>
    Public Property TrainAufgPkte_Ton() As Single
        Get
            Return Me.m_TrainAufgPkte_Ton
        End Get
        Set(ByVal Value As Single)
            Me.m_TrainAufgPkte_Ton = Value
        End Set
    End Property

    'Reaktionsqualitäten der Aufgaben
    Private m_TrainAufgQual_LO As Single
    ''' <summary>
    ''' Qual values are Singles like the Pkte values, with the same precision limits; NaN or
    ''' infinity would be stored unchanged.
    ''' </summary>
    Public Property TrainAufgQual_LO() As Single
        Get
            Return Me.m_TrainAufgQual_LO
        End Get
        Set(ByVal Value As Single)
            Me.m_TrainAufgQual_LO = Value
        End Set
    End Property
    Private m_TrainAufgQual_MO As Single
    Public Property TrainAufgQual_MO() As Single
        Get
            Return Me.m_TrainAufgQual_MO
        End Get
        Set(ByVal Value As Single)
            Me.m_TrainAufgQual_MO = Value
        End Set
    End Property
    Private m_TrainAufgQual_RO As Single
    Public Property TrainAufgQual_RO() As Single
        Get
            Return Me.m_TrainAufgQual_RO
        End Get
        Set(ByVal Value As Single)
            Me.m_TrainAufgQual_RO = Value
        End Set
    End Property
    Private m_TrainAufgQual_LU As Single
    Public Property TrainAufgQual_LU() As Single
        Get
            Return Me.m_TrainAufgQual_LU
        End Get
        Set(ByVal Value As Single)
            Me.m_TrainAufgQual_LU = Value
        End Set
    End Property
    Private m_TrainAufgQual_MU As Single
    Public Property TrainAufgQual_MU() As Single
        Get
            Return Me.m_TrainAufgQual_MU
        End Get
        Set(ByVal Value As Single)
            Me.m_TrainAufgQual_MU = Value
        End Set
    End Property
    Private m_TrainAufgQual_RU As Single
    Public Property TrainAufgQual_RU() As Single
        Get
            Return Me.m_TrainAufgQual_RU
        End Get
        Set(ByVal Value As Single)
            Me.m_TrainAufgQual_RU = Value
        End Set
    End Property
    Private m_TrainAufgQual_Ton As Single
    ''' <summary>
    ''' The Ton quality is stored with the same Single precision as the other six Qual values.
    ''' </summary>
    Public Property TrainAufgQual_Ton() As Single
        Get
            Return Me.m_TrainAufgQual_Ton
        End Get
        Set(ByVal Value As Single)
            Me.m_TrainAufgQual_Ton = Value
        End Set
    End Property

    'Reaktionsjokertypen und Spielstandänderungen der Aufgaben
    Private m_TrainAufgMax_LO As Short
    ''' <summary>
    ''' Max values are Shorts and hold -32768 to 32767, the same range as the MW values.
    ''' </summary>
    Public Property TrainAufgMax_LO() As Short
        Get
            Return Me.m_TrainAufgMax_LO
        End Get
        Set(ByVal Value As Short)
            Me.m_TrainAufgMax_LO = Value
        End Set
    End Property
    Private m_TrainAufgMax_MO As Short
    Public Property TrainAufgMax_MO() As Short
        Get
            Return Me.m_TrainAufgMax_MO
        End Get
        Set(ByVal Value As Short)
            Me.m_TrainAufgMax_MO = Value
        End Set
    End Property
    Private m_TrainAufgMax_RO As Short
    Public Property TrainAufgMax_RO() As Short
        Get
            Return Me.m_TrainAufgMax_RO
        End Get
        Set(ByVal Value As Short)
            Me.m_TrainAufgMax_RO = Value
        End Set
    End Property
    Private m_TrainAufgMax_LU As Short
    Public Property TrainAufgMax_LU() As Short
        Get
            Return Me.m_TrainAufgMax_LU
        End Get
        Set(ByVal Value As Short)
            Me.m_TrainAufgMax_LU = Value
        End Set
    End Property
    Private m_TrainAufgMax_MU As Short
    Public Property TrainAufgMax_MU() As Short
        Get
            Return Me.m_TrainAufgMax_MU
        End Get
        Set(ByVal Value As Short)
            Me.m_TrainAufgMax_MU = Value
        End Set
    End Property
    Private m_TrainAufgMax_RU As Short
    Public Property TrainAufgMax_RU() As Short
        Get
            Return Me.m_TrainAufgMax_RU
        End Get
        Set(ByVal Value As Short)
            Me.m_TrainAufgMax_RU = Value
        End Set
    End Property
    Private m_TrainAufgMax_Ton As Short
    ''' <summary>
    ''' The Ton Max value closes the last block of seven and is the 44th constructor argument.
    ''' </summary>
    Public Property TrainAufgMax_Ton() As Short
        Get
            Return Me.m_TrainAufgMax_Ton
        End Get
        Set(ByVal Value As Short)
            Me.m_TrainAufgMax_Ton = Value
        End Set
    End Property

    ''' <summary>
    ''' Serves sorts that rely on IComparable, such as Array.Sort or List.Sort. Records with equal
    ''' TrainingsZeitpunkt compare as 0 whatever their other values, and those sorts are not stable,
    ''' so such records may end up in either order.
    ''' </summary>
    Public Function CompareTo(ByVal o As Object) As Integer Implements IComparable.CompareTo
        ' TypeOf on Nothing is False, so a Nothing argument also ends in the ArgumentException,
        ' just like any object of another type.
        If Not TypeOf (o) Is mtTrainingsDaten Then
            Throw New ArgumentException( _
                "o muss vom Typ 'mtErgebnisDaten'sein, ist aber vom Typ '" & _
                TypeName(o) & "'.")
        End If

        Dim Anderes As mtTrainingsDaten = CType(o, mtTrainingsDaten)

        ' Example: if this record has 500 and the other has 300, the result is 1 and this record
        ' sorts after the other; with 300 against 500 the result is -1 and this record comes
        ' first, which gives ascending order.
        If Anderes.TrainingsZeitpunkt = Me.m_TrainingsZeitpunkt Then
            Return 0
        ElseIf Anderes.TrainingsZeitpunkt < Me.m_TrainingsZeitpunkt Then
            Return 1
        Else
            Return -1
        End If

    End Function
End Class
