''' <summary>
''' An image source that can be registered as a registered image under a name: the latest
''' measured image, a logging image or an image file.
''' </summary>
Public Interface IMeasure

    ''' <summary>Saves the image into the registered image folder as name; True on success.</summary>
    Function ImageRegist(ByVal name As String) As Boolean

    ''' <summary>The path the image gets when registered as name.</summary>
    Function GetRegisterImagePath(ByVal name As String) As String

    Function IsExistRegisteredImage(ByVal name As String) As Boolean

End Interface
