Option Strict On
Option Explicit On

Namespace My.Resources

    '''<summary>
    '''  The images of Resources.resx (blank placeholders: the button images are only shown).
    '''</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("CameraImagePS_UI.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Through1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Through1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Through2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Through2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property UnitMeasure2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("UnitMeasure2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
