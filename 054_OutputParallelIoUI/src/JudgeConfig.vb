''' <summary>
''' Configuration holding a polarity reversal value, fixed at construction and exposed read-only.
''' </summary>
Public Class JudgeConfig
    Inherits IOCommonConfig
    Private m_intPolarityReversal As Integer
    Public Sub New(polarityReversal As Integer)
        m_intPolarityReversal = polarityReversal
    End Sub
    Public ReadOnly Property PolarityReversal As Integer
        Get
            Return m_intPolarityReversal
        End Get
    End Property
End Class
