Imports System.IO

''' <summary>
''' An image file, either in the registered image folder (listed, previewed, copied, renamed or
''' removed there) or elsewhere (registered by copying it in under a name, keeping its extension).
''' </summary>
Public Class ImageFile
    Implements IMeasure

    ''' <summary>Orders image files by full path, ignoring case.</summary>
    Public Class ImageFile_PathComparer
        Implements IComparer(Of ImageFile)

        Public Function Compare(ByVal x As ImageFile, ByVal y As ImageFile) As Integer Implements IComparer(Of ImageFile).Compare
            ' Compares culture-sensitively with case ignored, so paths differing only in case sort
            ' as equal.
            Return String.Compare(x.FilePath, y.FilePath, True)
        End Function
    End Class

    ''' <summary>
    ''' Listed in upper case; CanRegister upper-cases the file's extension first, so ".jpg" matches
    ''' too.
    ''' </summary>
    Private Shared ReadOnly s_registerExtensions() As String = {".BMP", ".JPG", ".PNG", ".IFZ", ".BFZ", ".JFZ", ".PFZ", ".BYR"}

    Private m_path As String

    Public Sub New(ByVal path As String)
        m_path = path
    End Sub

    Public ReadOnly Property FilePath() As String
        Get
            Return m_path
        End Get
    End Property

    Public ReadOnly Property FileName() As String
        Get
            Return Path.GetFileName(m_path)
        End Get
    End Property

    Public ReadOnly Property FileNameWithoutExtension() As String
        Get
            Return Path.GetFileNameWithoutExtension(m_path)
        End Get
    End Property

    ''' <summary>Only the image formats the controller reads can be registered.</summary>
    Public ReadOnly Property CanRegister() As Boolean
        Get
            Return Array.IndexOf(s_registerExtensions, Path.GetExtension(m_path).ToUpper()) >= 0
        End Get
    End Property

    Public Shared Function IsImageFile(ByVal path As String) As Boolean
        ' Decides by extension only; the file's contents are not read.
        Return New ImageFile(path).CanRegister
    End Function

    ''' <summary>
    ''' The image scaled into width x height; a file this machine cannot decode gives a blank image.
    ''' </summary>
    Public Function GetPreviewImage(ByVal subNo As Integer, ByVal width As Integer, ByVal height As Integer) As Bitmap
        ' Created before the Try, so a file that fails to load still yields a blank bitmap of the
        ' requested size.
        Dim preview As New Bitmap(width, height)
        Try
            Using source As Image = Image.FromFile(m_path)
                ' Example: a 640x480 source in 160x160 gives scale min(0.25, 0.333) = 0.25, so it
                ' is drawn 160x120 at (0, 20). Smaller sources are enlarged.
                Dim scale As Double = Math.Min(width / source.Width, height / source.Height)
                Dim w As Integer = CInt(source.Width * scale)
                Dim h As Integer = CInt(source.Height * scale)
                Using g As Graphics = Graphics.FromImage(preview)
                    g.DrawImage(source, (width - w) \ 2, (height - h) \ 2, w, h)
                End Using
            End Using
        Catch ex As Exception
        End Try
        Return preview
    End Function

    Public Function IsExistCopyTo(ByVal dirPath As String) As Boolean
        ' Checks the local file system, while the copy itself goes through the controller.
        Return File.Exists(Path.Combine(dirPath, FileName))
    End Function

    Public Function CopyTo(ByVal dirPath As String) As Boolean
        ' The destination keeps the source file name, and a zero return counts as success.
        Return FZ_FormBase.FZ_FormBase.CopyFile(m_path, Path.Combine(dirPath, FileName)) = 0
    End Function

    Public Function Remove() As Boolean
        Return FZ_FormBase.FZ_FormBase.RemoveFile(m_path) = 0
    End Function

    Public Function Rename(ByVal newName As String) As Boolean
        ' The old extension is kept: renaming "a.bmp" to "b" gives "b.bmp" in the same folder.
        Dim newPath As String = Path.Combine(Path.GetDirectoryName(m_path), newName & Path.GetExtension(m_path))
        If FZ_FormBase.FZ_FormBase.RenameFile(m_path, newPath) <> 0 Then Return False
        ' The path is updated only after a successful rename, so on failure the object still
        ' points at the old file.
        m_path = newPath
        Return True
    End Function

    Public Function ImageRegist(ByVal name As String) As Boolean Implements IMeasure.ImageRegist
        ' Makes sure the registered image folder exists before the copy; it is left as it is if
        ' already present.
        Directory.CreateDirectory(RegisteredImage.GetRegisteredImageDir())
        Return FZ_FormBase.FZ_FormBase.CopyFile(m_path, GetRegisterImagePath(name)) = 0
    End Function

    Public Function GetRegisterImagePath(ByVal name As String) As String Implements IMeasure.GetRegisterImagePath
        ' The registered file keeps the source extension, so "x.png" registered as "ref" becomes
        ' "ref.png".
        Return Path.Combine(RegisteredImage.GetRegisteredImageDir(), name & Path.GetExtension(m_path))
    End Function

    Public Function IsExistRegisteredImage(ByVal name As String) As Boolean Implements IMeasure.IsExistRegisteredImage
        ' Checks only the path ImageRegist would write, so an image with the same name but another
        ' extension is not found.
        Return File.Exists(GetRegisterImagePath(name))
    End Function

End Class
