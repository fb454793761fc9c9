''' <summary>
''' One quick-access entry: its identifier, the folder it leads to and the name shown for it.
''' </summary>
Public Class AccessData
    Public Property NameIdent As String
    Public Property DestinationDirectory As String
    Public Property DispName As String

    Public Sub New(ByVal nameIdent As String, ByVal destinationDirectory As String, ByVal dispName As String)
        Me.NameIdent = nameIdent
        Me.DestinationDirectory = destinationDirectory
        Me.DispName = dispName
    End Sub
End Class
