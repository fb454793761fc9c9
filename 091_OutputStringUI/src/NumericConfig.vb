''' <summary>
''' Holds four number-formatting settings that are fixed when the object is built and exposed only
''' through read-only properties, so an instance never changes afterwards.
''' </summary>
Public Class NumericConfig
    Private m_intIntegerDigit As Integer
    Private m_intDecimalDigit As Integer
    Private m_blnIsZeroSuppressSpace As Boolean
    Private m_blnIsMinusExpressionMinus As Boolean

    ''' <summary>
    ''' Declaring this constructor removes the implicit parameterless one, so callers must supply
    ''' all four settings.
    ''' </summary>
    Sub New(ByVal integerDigit As Integer, _
    ByVal decimalDigit As Integer, ByVal isZeroSuppressSpace As Boolean, ByVal isMinusExpressionMinus As Boolean)
        ' Values are stored without validation, so a negative or zero digit count passes through
        ' unchanged.
        m_intIntegerDigit = integerDigit
        m_intDecimalDigit = decimalDigit
        m_blnIsZeroSuppressSpace = isZeroSuppressSpace
        m_blnIsMinusExpressionMinus = isMinusExpressionMinus
    End Sub

    Public ReadOnly Property IntegerDigit() As Integer
        Get
            Return m_intIntegerDigit
        End Get
    End Property


    Public ReadOnly Property DecimalDigit() As Integer
        Get
            Return m_intDecimalDigit
        End Get
    End Property

    Public ReadOnly Property IsZeroSuppressSpace() As Boolean
        Get
            Return m_blnIsZeroSuppressSpace
        End Get
    End Property

    Public ReadOnly Property IsMinusExpressionMinus() As Boolean
        Get
            Return m_blnIsMinusExpressionMinus
        End Get
    End Property
End Class
