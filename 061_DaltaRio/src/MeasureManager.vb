''' <summary>
''' Runs test measurements through the controller, on a new image or on one of its logging images
''' (ImageIndex 0 is the newest; -1 takes a new image). Every unit of the scene gets the judge the
''' controller holds after the measurement.
''' </summary>
Public Class MeasureManager

    Private m_imageIndex As Integer = -1

    Public ReadOnly Property ImageIndex() As Integer
        Get
            Return m_imageIndex
        End Get
    End Property

    Public Function Measure() As TestMeasureResult
        Dim procTimeInfo() As Integer = Nothing
        Dim status As Integer
        If m_imageIndex < 0 Then
            status = FZ_PanDAForm.FZ_PanDAForm.TestMeasure(0, procTimeInfo)
        Else
            status = FZ_PanDAForm.FZ_PanDAForm.TestMeasure(m_imageIndex, 0, procTimeInfo)
        End If
        Dim result As New TestMeasureResult(procTimeInfo)
        If status <> 0 Then Return result
        For unitNo As Integer = 0 To FZ_FormBase.FZ_FormBase.GetUnitCount() - 1
            result.RefreshUnitJudge(unitNo)
        Next
        Return result
    End Function

    Public Function MeasureNext() As TestMeasureResult
        m_imageIndex += 1
        Return Measure()
    End Function

    Public Function MeasurePrevious() As TestMeasureResult
        m_imageIndex = Math.Max(-1, m_imageIndex - 1)
        Return Measure()
    End Function

End Class
