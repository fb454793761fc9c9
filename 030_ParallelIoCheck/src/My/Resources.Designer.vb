Namespace My.Resources

    ''' <summary>The images of the output buttons (My/Resources.resx): resource is shown when an output is ON, resource1 when it is OFF.</summary>
    Friend Module Resources
        Private ReadOnly resourceMan As New Global.System.Resources.ResourceManager("ParallelIoCheck.Resources", GetType(Resources).Assembly)

        Friend ReadOnly Property resource() As Global.System.Drawing.Bitmap
            Get
                Return CType(resourceMan.GetObject("resource"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property resource1() As Global.System.Drawing.Bitmap
            Get
                Return CType(resourceMan.GetObject("resource1"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
