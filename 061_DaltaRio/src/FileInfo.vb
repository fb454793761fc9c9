''' <summary>
''' One entry of a controller file listing ("name\size\timestamp"), with the path it was listed
''' under. The template and base system variable lists show Name.
''' </summary>
Public Class FileInfo

    Public Enum GetFileMode
        File = 1
        Folder = 2
    End Enum

    Private m_path As String
    Private m_name As String
    Private m_size As Long
    Private m_time As String

    Public Sub New(ByVal path As String, ByVal name As String, ByVal size As String, ByVal time As String)
        m_path = path
        m_name = name
        Long.TryParse(size, m_size)
        m_time = time
    End Sub

    ''' <summary>
    ''' Lists the files or folders in folder that match pattern, through the controller.
    ''' </summary>
    Public Shared Function GetFzFileList(ByVal folder As String, ByVal pattern As String, ByVal mode As GetFileMode) As FileInfo()
        Dim entries(-1) As String
        Dim result As New List(Of FileInfo)
        FZ_FormBase.FZ_FormBase.GetFileList(System.IO.Path.Combine(folder, pattern), CInt(mode), entries)
        For Each entry As String In entries
            Dim tokens() As String = Split(entry, "\")
            result.Add(New FileInfo(System.IO.Path.Combine(folder, tokens(0)), tokens(0), tokens(1), tokens(2)))
        Next
        Return result.ToArray()
    End Function

    Public ReadOnly Property Path() As String
        Get
            Return m_path
        End Get
    End Property

    Public ReadOnly Property Name() As String
        Get
            Return m_name
        End Get
    End Property

    Public ReadOnly Property Size() As Long
        Get
            Return m_size
        End Get
    End Property

    Public ReadOnly Property Time() As String
        Get
            Return m_time
        End Get
    End Property

    Public Overrides Function ToString() As String
        Return m_name
    End Function

End Class
