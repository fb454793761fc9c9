''' <summary>
''' Picks one of the base system variable files (those of a remote controller from their local
''' copies) and gives its full path.
''' </summary>
Public Class LocalSystemVariableSelector
    Inherits BaseSystemVariableSelectForm

    Private m_isRemote As Boolean

    Public Sub New(ByVal isRemote As Boolean)
        MyBase.New("")
        m_isRemote = isRemote
    End Sub

    ''' <summary>
    ''' The selected file's path, or "" when none is selected.
    ''' </summary>
    Public ReadOnly Property SelectedFilePath() As String
        Get
            Dim info As FileInfo = GetFileByName(SelectedFile)
            If info Is Nothing Then Return ""
            Return info.Path
        End Get
    End Property

End Class
