Namespace My.Resources

    ''' <summary>The sign-in state icons (My/Resources.resx): Login while a user is logged in, Logout while nobody is. Only shown, so the .resx holds no images.</summary>
    Friend Module Resources
        Private ReadOnly resourceMan As New Global.System.Resources.ResourceManager("MDI_DispLoginUser.Resources", GetType(Resources).Assembly)

        Friend ReadOnly Property Login() As Global.System.Drawing.Bitmap
            Get
                Return CType(resourceMan.GetObject("Login"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Logout() As Global.System.Drawing.Bitmap
            Get
                Return CType(resourceMan.GetObject("Logout"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
