''' <summary>
''' The last image the controller measured; it is registered in the controller's image format.
''' </summary>
Public Class LatestImageMeasure
    Implements IMeasure

    ''' <summary>
    ''' Every image registered here is saved with this extension, and existence is checked only for
    ''' name.ifz.
    ''' </summary>
    Protected Const IMAGE_EXTENSION As String = ".ifz"

    Protected Overridable ReadOnly Property ImageNo() As Integer
        Get
            ' The base class passes -1 as the image number to SaveImage; LoggingImageMeasure
            ' overrides it with its logging list index.
            Return -1
        End Get
    End Property

    Public Function ImageRegist(ByVal name As String) As Boolean Implements IMeasure.ImageRegist
        ' The folder is created first so that SaveImage has a target; a zero return counts as
        ' success.
        System.IO.Directory.CreateDirectory(RegisteredImage.GetRegisteredImageDir())
        Return FZ_PanDAForm.FZ_PanDAForm.SaveImage(ImageNo, GetRegisterImagePath(name)) = 0
    End Function

    Public Function GetRegisterImagePath(ByVal name As String) As String Implements IMeasure.GetRegisterImagePath
        Return System.IO.Path.Combine(RegisteredImage.GetRegisteredImageDir(), name & IMAGE_EXTENSION)
    End Function

    Public Function IsExistRegisteredImage(ByVal name As String) As Boolean Implements IMeasure.IsExistRegisteredImage
        Return System.IO.File.Exists(GetRegisterImagePath(name))
    End Function

End Class
