''' <summary>
''' One of the controller's logging images, by its index in the logging image list.
''' </summary>
Public Class LoggingImageMeasure
    Inherits LatestImageMeasure

    Private m_index As Integer

    Public Sub New(ByVal index As Integer)
        m_index = index
    End Sub

    Protected Overrides ReadOnly Property ImageNo() As Integer
        Get
            Return m_index
        End Get
    End Property

End Class
