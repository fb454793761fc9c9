''' <summary>
''' 文字列設定: the length of a string output, either its own length (auto) or a fixed length with
''' the string placed left or right in it. Fixed at construction, like NumericConfig.
''' </summary>
Public Class StringConfig

    ''' <summary>固定長での文字列の位置</summary>
    Public Enum LocationTypes
        Left = 0
        Right = 1
    End Enum

    Private m_blnIsAuto As Boolean
    Private m_intMaxLength As Integer
    Private m_enmLocation As LocationTypes

    Sub New(ByVal isAuto As Boolean, ByVal maxLength As Integer, ByVal location As LocationTypes)
        m_blnIsAuto = isAuto
        m_intMaxLength = maxLength
        m_enmLocation = location
    End Sub

    Public ReadOnly Property IsAuto() As Boolean
        Get
            Return m_blnIsAuto
        End Get
    End Property

    Public ReadOnly Property MaxLength() As Integer
        Get
            Return m_intMaxLength
        End Get
    End Property

    Public ReadOnly Property Location() As LocationTypes
        Get
            Return m_enmLocation
        End Get
    End Property
End Class
