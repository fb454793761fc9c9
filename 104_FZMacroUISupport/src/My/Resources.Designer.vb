Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>
    ''' The images of the part's resources (My/Resources.resx): the editor's button images. They are only shown, so the
    ''' resource file holds none of them and each reads as Nothing.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("FZ_MacroUISupport.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Private Function GetImage(ByVal name As String) As Global.System.Drawing.Bitmap
            Return CType(ResourceManager.GetObject(name), Global.System.Drawing.Bitmap)
        End Function

        Friend ReadOnly Property Disabled() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("Disabled")
            End Get
        End Property

        Friend ReadOnly Property btnPageLEFT_Icon() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("btnPageLEFT_Icon")
            End Get
        End Property

        Friend ReadOnly Property btnPageLEFT_IconDisabled() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("btnPageLEFT_IconDisabled")
            End Get
        End Property

        Friend ReadOnly Property btnPageRIGHT_Icon() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("btnPageRIGHT_Icon")
            End Get
        End Property

        Friend ReadOnly Property btnPageRIGHT_IconDisabled() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("btnPageRIGHT_IconDisabled")
            End Get
        End Property
    End Module
End Namespace
