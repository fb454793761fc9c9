''' <summary>
''' Judge and processing time per unit of the last test measurement. It is built from the
''' processing time list FZ_PanDAForm.TestMeasure returns: the total time, then four values per
''' measured unit (unit number, judge, time in ms, reserved); Nothing gives an empty result.
''' </summary>
Public Class TestMeasureResult

    Private m_totalTime As Integer = 0
    Private m_judges As New Dictionary(Of Integer, Integer)
    Private m_times As New Dictionary(Of Integer, Integer)

    Public Sub New(ByVal procTimeInfo() As Integer)
        If procTimeInfo Is Nothing OrElse procTimeInfo.Length = 0 Then Return
        m_totalTime = procTimeInfo(0)
        For index As Integer = 1 To procTimeInfo.Length - 4 Step 4
            m_judges(procTimeInfo(index)) = procTimeInfo(index + 1)
            m_times(procTimeInfo(index)) = procTimeInfo(index + 2)
        Next
    End Sub

    Public ReadOnly Property TotalTime() As Integer
        Get
            Return m_totalTime
        End Get
    End Property

    Public Sub Clear()
        m_totalTime = 0
        m_judges.Clear()
        m_times.Clear()
    End Sub

    Public Function ContainsUnit(ByVal unitNo As Integer) As Boolean
        Return m_judges.ContainsKey(unitNo)
    End Function

    Public Function GetUnitJudge(ByVal unitNo As Integer) As Integer
        If Not m_judges.ContainsKey(unitNo) Then Return 0
        Return m_judges(unitNo)
    End Function

    Public Function GetMeasureTime(ByVal unitNo As Integer) As Integer
        If Not m_times.ContainsKey(unitNo) Then Return 0
        Return m_times(unitNo)
    End Function

    Public Sub SetMeasureTime(ByVal unitNo As Integer, ByVal miliTime As Integer)
        m_times(unitNo) = miliTime
    End Sub

    ''' <summary>
    ''' Takes the unit's judge as the controller holds it after its last measurement.
    ''' </summary>
    Public Sub RefreshUnitJudge(ByVal unitNo As Integer)
        m_judges(unitNo) = FZ_FormBase.FZ_FormBase.GetUnitJudge(unitNo)
    End Sub

End Class
