' Stand-in for the controller SDK's control library (FZ_CustomControl): a push button with images and an optional drop-down menu.
Partial Public Class ImageButton
    Inherits ControlBase

    Public Property DataType As DATATYPE
    ''' <summary>Unit of the data; -1 for the unit of the form the control sits on.</summary>
    Public Property UnitNo As Integer = -1
    ''' <summary>Ident of the form text that becomes the caption ("" for none).</summary>
    Public Property TextIdent As String = ""
    ''' <summary>Image window redrawn after the user changes the value.</summary>
    Public Property RefreshWindow As Control
    ''' <summary>True: reading the unit data in UpdateTargetData raises no change event.</summary>
    Public Property StopChangeEvent As Boolean = True
    Public Property TransparentBackground As Boolean
    Public Property ZeroPaddingIgnored As Boolean
    Public Property BorderColor As Color
    Public Property ButtonStyle As ButtonStyle
    ''' <summary>Menu shown under the button when it is clicked.</summary>
    Public Property DropDownMenu As ContextMenu
    Public Property DisplayStyle As ToolStripItemDisplayStyle
    Public Property ImageTransparentColor As Color
    Public Property ToolTipText As String = ""

    Private _icon As Image
    Private _iconDisabled As Image
    Private _imageDisabled As Image
    Private _imageOff As Image
    Private _imageOn As Image

    Public Property Icon As Image
        Get
            Return _icon
        End Get
        Set(ByVal value As Image)
            _icon = value
            ShowImage()
        End Set
    End Property

    Public Property IconDisabled As Image
        Get
            Return _iconDisabled
        End Get
        Set(ByVal value As Image)
            _iconDisabled = value
            ShowImage()
        End Set
    End Property

    Public Property ImageDisabled As Image
        Get
            Return _imageDisabled
        End Get
        Set(ByVal value As Image)
            _imageDisabled = value
            ShowImage()
        End Set
    End Property

    Public Property ImageEnabledOFF As Image
        Get
            Return _imageOff
        End Get
        Set(ByVal value As Image)
            _imageOff = value
            ShowImage()
        End Set
    End Property

    Public Property ImageEnabledON As Image
        Get
            Return _imageOn
        End Get
        Set(ByVal value As Image)
            _imageOn = value
            ShowImage()
        End Set
    End Property

    ''' <summary>Shows the image (else the icon) that fits the enabled state.</summary>
    Private Sub ShowImage()
        Dim img As Image
        If Me.Enabled Then
            img = If(_imageOff, _icon)
        Else
            img = If(If(_imageDisabled, _iconDisabled), If(_imageOff, _icon))
        End If
        If img IsNot MyBase.Image Then MyBase.Image = img
    End Sub

    Protected Overrides Sub OnEnabledChanged(ByVal e As EventArgs)
        MyBase.OnEnabledChanged(e)
        ShowImage()
    End Sub

    Protected Overrides Sub OnClick(ByVal e As EventArgs)
        MyBase.OnClick(e)
        If DropDownMenu IsNot Nothing Then DropDownMenu.Show(Me, New Point(0, Me.Height))
    End Sub

    Public Function UpdateTargetData() As Integer
        ApplyTextIdent(Me, TextIdent)
        Return 0
    End Function

    Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
        MyBase.OnHandleCreated(e)
        ApplyTextIdent(Me, TextIdent)
    End Sub
End Class
