''' <summary>
''' One camera model of the unit's model list (cameraModelList: model names separated by commas).
''' </summary>
Public Class CameraModel
    Private m_model As String

    Public Sub New(ByVal model As String)
        m_model = model
    End Sub

    ''' <summary>The model name, as the unit data cameraModel holds it.</summary>
    Public ReadOnly Property Model() As String
        Get
            Return m_model
        End Get
    End Property

    Public Overrides Function ToString() As String
        Return m_model
    End Function
End Class
