''' <summary>
''' One entry of an output list: the setting text kept under "output####" (OriginalOutputData), the
''' text an edit makes of it until it is written (ChangedOutputData), its type, value, value preview,
''' title, byte offset and size. Each output part derives its own entry class (054
''' OutputParallelData, 091 OutputStringData, 100 OutputIOData) that parses and builds the setting
''' text (SetChangedOutputData) and tells the size of its data (CalculateSize).
''' </summary>
Public MustInherit Class OutputData

    ''' <summary>
    ''' Data types of all output parts. The parts name one type under several names, which stand
    ''' here as one value: the blank row (Blank, BlankData, None, NoSetting, Null), an unreadable
    ''' setting (Invalid, InvalidData, WrongData, InvalidSetting), the integer / digital switch
    ''' output (Integer, SingleData, DS_, VariableOutputData), the judge output (Judge, JudgeData,
    ''' JUDGE_, Parallel) and the numeric string output (Numerical, NumericData).
    ''' </summary>
    Public Enum DataTypes
        Blank = 0
        BlankData = Blank
        None = Blank
        NoSetting = Blank
        [Null] = Blank

        Invalid = 1
        InvalidData = Invalid
        WrongData = Invalid
        InvalidSetting = Invalid

        [Integer] = 2
        SingleData = [Integer]
        DS_ = [Integer]
        VariableOutputData = [Integer]

        Judge = 3
        JudgeData = Judge
        JUDGE_ = Judge
        Parallel = Judge

        [Double] = 4
        [String] = 5
        Numerical = 6
        NumericData = Numerical

        Group = 7
        Status = 8
        Selector = 9
        Hidden = 10
        ProgramName = 11

        AnyMemory = 12
        Binary = 13
        DateTime = 14

        SW_ = 15
        AI_ = 16
        SENSER_ = 17
        SI_ = 18
        EVENT_ = 19

        PIDSet = 20
        MeasurementValue = 21
        CurrentError = 22
    End Enum

    Protected m_intOffset As Integer = -1
    Protected m_intDataSize As Integer = 0
    Protected m_strOriginalOutputData As String = String.Empty
    Protected m_strChangedOutputData As String = String.Empty
    Protected m_enmDataType As DataTypes = DataTypes.Blank
    Protected m_strDataValue As String = String.Empty
    Protected m_strDataValuePreview As String = String.Empty
    Protected m_strTitle As String = String.Empty

    ''' <summary>The setting text as read or as last written.</summary>
    Public ReadOnly Property OriginalOutputData() As String
        Get
            Return m_strOriginalOutputData
        End Get
    End Property

    ''' <summary>The setting text made by the last change, empty while there is none.</summary>
    Public ReadOnly Property ChangedOutputData() As String
        Get
            Return m_strChangedOutputData
        End Get
    End Property

    Public ReadOnly Property IsChangedOutputData() As Boolean
        Get
            Return m_strChangedOutputData <> String.Empty
        End Get
    End Property

    Public ReadOnly Property DataType() As DataTypes
        Get
            Return m_enmDataType
        End Get
    End Property

    Public ReadOnly Property DataValue() As String
        Get
            Return m_strDataValue
        End Get
    End Property

    Public ReadOnly Property DataValuePreview() As String
        Get
            Return m_strDataValuePreview
        End Get
    End Property

    Public ReadOnly Property Title() As String
        Get
            Return m_strTitle
        End Get
    End Property

    ''' <summary>Byte offset of the data in the output, -1 while none is assigned.</summary>
    Public ReadOnly Property Offset() As Integer
        Get
            Return m_intOffset
        End Get
    End Property

    ''' <summary>Bytes the data takes in the output.</summary>
    Public ReadOnly Property DataSize() As Integer
        Get
            Return m_intDataSize
        End Get
    End Property

    ''' <summary>
    ''' Takes an edit: the type, value and title, and the value preview (when none is given, the
    ''' value of the variable the value names, else empty). The changed setting text is made anew.
    ''' </summary>
    Public Sub UpdateOutputData(ByVal dataType As DataTypes, ByVal dataValue As String, ByVal title As String, Optional ByVal dataValuePreview As String = Nothing)
        m_enmDataType = dataType
        m_strDataValue = dataValue
        m_strTitle = title
        If dataValuePreview Is Nothing Then
            dataValuePreview = String.Empty
            VariableManagerFunction.GetVariableValue(dataValue, dataValuePreview)
        End If
        m_strDataValuePreview = dataValuePreview
        m_intDataSize = CalculateSize()
        SetChangedOutputData()
    End Sub

    ''' <summary>Moves the data to another byte offset; the changed setting text follows.</summary>
    Public Sub UpdateOffset(ByVal offset As Integer)
        m_intOffset = offset
        SetChangedOutputData()
    End Sub

    ''' <summary>The changed setting text has been written: it becomes the original one.</summary>
    Public Sub CommitData()
        If IsChangedOutputData Then
            m_strOriginalOutputData = m_strChangedOutputData
        End If
        m_strChangedOutputData = String.Empty
    End Sub

    ''' <summary>Makes the changed setting text (m_strChangedOutputData) of the current values.</summary>
    Protected MustOverride Sub SetChangedOutputData()

    ''' <summary>The bytes the data of the current type takes.</summary>
    Protected MustOverride Function CalculateSize() As Integer

End Class
