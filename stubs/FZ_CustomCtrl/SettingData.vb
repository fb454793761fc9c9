' Stand-in for the SDK's FZ_CustomCtrl.SettingData: the setting file last loaded, shared by its readers.
Public NotInheritable Class SettingData
    Private Shared s_serializer As AppFrameLib.Serializer

    ''' <summary>Loads fileName (its root element is the document's) and keeps it; "" returns the one kept.</summary>
    Public Shared Function Serializer(ByVal fileName As String) As AppFrameLib.Serializer
        If fileName <> "" Then
            Dim doc As New Xml.XmlDocument()
            doc.XmlResolver = Nothing
            doc.Load(fileName)
            s_serializer = New AppFrameLib.Serializer(fileName, doc.DocumentElement.Name)
        End If
        Return s_serializer
    End Function
End Class
