Imports OutputDataSupport

''' <summary>
''' 出力文字列の設定データ: one entry of the string output list (sibling of 100's OutputIOData and
''' 054's OutputParallelData). Setting texts, the value last so that it may hold commas:
''' "NUM,integer digits,decimal digits,zero suppress by space (1/0),minus as '-' (1/0),value" and
''' "STR,fixed length (0: auto),location (0 left, 1 right),value".
''' </summary>
Public Class OutputStringData
    Inherits OutputData

    Private m_clsNumericCfg As NumericConfig = Nothing
    Private m_clsStringCfg As StringConfig = Nothing

    ''' <summary>数値設定 (Numerical only)</summary>
    Public ReadOnly Property NumericCfg() As NumericConfig
        Get
            Return m_clsNumericCfg
        End Get
    End Property

    ''' <summary>文字列設定 (String only)</summary>
    Public ReadOnly Property StringCfg() As StringConfig
        Get
            Return m_clsStringCfg
        End Get
    End Property

    ''' <summary>The blank entry.</summary>
    Public Sub New()
    End Sub

    ''' <summary>The entry of a setting text; one that can't be read is kept as an invalid entry.</summary>
    Public Sub New(ByVal outputNo As Integer, ByVal data As String, ByVal title As String)
        m_strTitle = title
        m_strOriginalOutputData = data
        If Not SetData(data) Then
            m_enmDataType = DataTypes.Invalid
            m_strDataValue = String.Empty
            m_strDataValuePreview = String.Empty
            m_clsNumericCfg = Nothing
            m_clsStringCfg = Nothing
        End If
    End Sub

    ''' <summary>A negative number gives the blank entry, another an invalid entry of empty text.</summary>
    Public Shared Function CreateBlankOutputData(Optional ByVal outputNo As Integer = -1) As OutputStringData
        If 0 > outputNo Then
            Return New OutputStringData()
        End If
        Return New OutputStringData(outputNo, "", "")
    End Function

    Public Sub SetNumericConfig(ByVal integerDigit As Integer, ByVal decimalDigit As Integer, ByVal isZeroSuppressSpace As Boolean, ByVal isMinusExpressionMinus As Boolean)
        m_clsStringCfg = Nothing
        m_clsNumericCfg = New NumericConfig(integerDigit, decimalDigit, isZeroSuppressSpace, isMinusExpressionMinus)
        SetChangedOutputData()
    End Sub

    Public Sub SetAutoStringConfig()
        m_clsNumericCfg = Nothing
        m_clsStringCfg = New StringConfig(True, 0, StringConfig.LocationTypes.Left)
        SetChangedOutputData()
    End Sub

    Public Sub SetFixedStringConfig(ByVal maxLength As Integer, ByVal location As StringConfig.LocationTypes)
        m_clsNumericCfg = Nothing
        m_clsStringCfg = New StringConfig(False, maxLength, location)
        SetChangedOutputData()
    End Sub

    ''' <summary>Reads a setting text; False where it is no NUM or STR setting.</summary>
    Private Function SetData(ByVal data As String) As Boolean
        Try
            Dim fields() As String = data.Split(New Char() {","c}, 6)
            If fields(0) = "NUM" AndAlso fields.Length = 6 Then
                m_enmDataType = DataTypes.Numerical
                m_clsNumericCfg = New NumericConfig(Integer.Parse(fields(1)), Integer.Parse(fields(2)), fields(3) = "1", fields(4) = "1")
                m_strDataValue = fields(5)
            ElseIf fields(0) = "STR" AndAlso fields.Length >= 4 Then
                fields = data.Split(New Char() {","c}, 4)
                Dim length As Integer = Integer.Parse(fields(1))
                m_enmDataType = DataTypes.String
                m_clsStringCfg = New StringConfig(length = 0, length, CType(Integer.Parse(fields(2)), StringConfig.LocationTypes))
                m_strDataValue = fields(3)
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
        VariableManagerFunction.GetVariableValue(m_strDataValue, m_strDataValuePreview)
        Return True
    End Function

    Protected Overrides Sub SetChangedOutputData()
        Select Case m_enmDataType
            Case DataTypes.Numerical
                If m_clsNumericCfg Is Nothing Then Exit Sub
                m_strChangedOutputData = String.Format("NUM,{0},{1},{2},{3},{4}", m_clsNumericCfg.IntegerDigit, m_clsNumericCfg.DecimalDigit, _
                    If(m_clsNumericCfg.IsZeroSuppressSpace, 1, 0), If(m_clsNumericCfg.IsMinusExpressionMinus, 1, 0), m_strDataValue)
            Case DataTypes.String
                If m_clsStringCfg Is Nothing Then Exit Sub
                m_strChangedOutputData = String.Format("STR,{0},{1},{2}", If(m_clsStringCfg.IsAuto, 0, m_clsStringCfg.MaxLength), _
                    CInt(m_clsStringCfg.Location), m_strDataValue)
        End Select
    End Sub

    ''' <summary>A string output places its entries one after another; no entry takes a fixed byte range.</summary>
    Protected Overrides Function CalculateSize() As Integer
        Return 0
    End Function
End Class
