' Stand-in for the controller SDK's control library (FZ_CustomControl): an HSV colour range (H_Low ... V_Upp), each bound to its own unit data (DataIdent_HLow ...). Picking colours from the image is the device's.
Partial Public Class ColorExtractControl
    Inherits UserControl

    ''' <summary>Ident of the unit data this control shows and edits ("" for none).</summary>
    Public Property DataIdent As String = ""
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
    ''' <summary>Idents of the unit data of the six numbers ("" for none); a new one is shown at once.</summary>
    Private _identHLow As String = "", _identHUpp As String = "", _identSLow As String = "", _identSUpp As String = "", _identVLow As String = "", _identVUpp As String = ""
    Public Property DataIdent_HLow As String
        Get
            Return _identHLow
        End Get
        Set(ByVal value As String)
            SetIdent(_identHLow, value)
        End Set
    End Property
    Public Property DataIdent_HUpp As String
        Get
            Return _identHUpp
        End Get
        Set(ByVal value As String)
            SetIdent(_identHUpp, value)
        End Set
    End Property
    Public Property DataIdent_SLow As String
        Get
            Return _identSLow
        End Get
        Set(ByVal value As String)
            SetIdent(_identSLow, value)
        End Set
    End Property
    Public Property DataIdent_SUpp As String
        Get
            Return _identSUpp
        End Get
        Set(ByVal value As String)
            SetIdent(_identSUpp, value)
        End Set
    End Property
    Public Property DataIdent_VLow As String
        Get
            Return _identVLow
        End Get
        Set(ByVal value As String)
            SetIdent(_identVLow, value)
        End Set
    End Property
    Public Property DataIdent_VUpp As String
        Get
            Return _identVUpp
        End Get
        Set(ByVal value As String)
            SetIdent(_identVUpp, value)
        End Set
    End Property
    Public Property AutoSetting As Boolean
    Public Property GetColorMode As ColorMode
    Public Property ImageWindow As SetupImageWindow

    ''' <summary>Raised after the user changed one of the numbers.</summary>
    Public Event ValueChanged As EventHandler

    Private ReadOnly _values As New Dictionary(Of String, Double)

    Public Property H_Low As Integer
        Get
            Return CType(GetNumber("H_Low"), Integer)
        End Get
        Set(ByVal value As Integer)
            SetNumber("H_Low", value)
        End Set
    End Property

    Public Property H_Upp As Integer
        Get
            Return CType(GetNumber("H_Upp"), Integer)
        End Get
        Set(ByVal value As Integer)
            SetNumber("H_Upp", value)
        End Set
    End Property

    Public Property S_Low As Integer
        Get
            Return CType(GetNumber("S_Low"), Integer)
        End Get
        Set(ByVal value As Integer)
            SetNumber("S_Low", value)
        End Set
    End Property

    Public Property S_Upp As Integer
        Get
            Return CType(GetNumber("S_Upp"), Integer)
        End Get
        Set(ByVal value As Integer)
            SetNumber("S_Upp", value)
        End Set
    End Property

    Public Property V_Low As Integer
        Get
            Return CType(GetNumber("V_Low"), Integer)
        End Get
        Set(ByVal value As Integer)
            SetNumber("V_Low", value)
        End Set
    End Property

    Public Property V_Upp As Integer
        Get
            Return CType(GetNumber("V_Upp"), Integer)
        End Get
        Set(ByVal value As Integer)
            SetNumber("V_Upp", value)
        End Set
    End Property

    Private Function IdentOf(ByVal field As String) As String
        Select Case field
            Case "H_Low" : Return DataIdent_HLow
            Case "H_Upp" : Return DataIdent_HUpp
            Case "S_Low" : Return DataIdent_SLow
            Case "S_Upp" : Return DataIdent_SUpp
            Case "V_Low" : Return DataIdent_VLow
            Case "V_Upp" : Return DataIdent_VUpp
        End Select
        Return ""
    End Function

    Private Sub SetIdent(ByRef ident As String, ByVal value As String)
        If value = ident Then Return
        ident = value
        Rebind(Me, AddressOf UpdateTargetData)
    End Sub

    Private Function GetNumber(ByVal field As String) As Double
        Dim d As Double
        _values.TryGetValue(field, d)
        Return d
    End Function

    ''' <summary>Holds a number; a change is written to its unit data (WriteBack) and raises ValueChanged.</summary>
    Private Sub SetNumber(ByVal field As String, ByVal value As Double)
        Dim changed As Boolean = (GetNumber(field) <> value)
        _values(field) = value
        ShowBox(field, value)
        If Not changed OrElse Updating > 0 Then Return
        WriteBack(Me, UnitNo, IdentOf(field), value, RefreshWindow)
        RaiseEvent ValueChanged(Me, EventArgs.Empty)
    End Sub

    ''' <summary>Takes each number from its unit data.</summary>
    Public Function UpdateTargetData() As Integer
        If StopChangeEvent Then Updating += 1
        Try
            For Each field As String In New String() {"H_Low", "H_Upp", "S_Low", "S_Upp", "V_Low", "V_Upp"}
                Dim d As Double
                If ReadNumber(Me, UnitNo, IdentOf(field), d) Then SetNumber(field, d)
            Next
        Finally
            If StopChangeEvent Then Updating -= 1
        End Try
        Return 0
    End Function

    ''' <summary>Raised to let the form paint other colour ranges on the colour pad.</summary>
    Public Event PaintColorPad As PaintEventHandler

    ''' <summary>Forgets the points picked from the image.</summary>
    Public Sub ClearProtPoint()
    End Sub

    ''' <summary>The colour in the middle of an HSV range (H 0-359, S and V 0-255).</summary>
    Public Function GetAverageColor(ByVal hLow As Double, ByVal hUpp As Double, ByVal sLow As Double, ByVal sUpp As Double, ByVal vLow As Double, ByVal vUpp As Double) As Color
        Dim h As Double = ((hLow + hUpp) / 2) Mod 360
        Dim s As Double = (sLow + sUpp) / 2 / 255
        Dim v As Double = (vLow + vUpp) / 2 / 255
        Dim c As Double = v * s
        Dim x As Double = c * (1 - Math.Abs((h / 60) Mod 2 - 1))
        Dim m As Double = v - c
        Dim r, g, b As Double
        Select Case CInt(Math.Floor(h / 60))
            Case 0 : r = c : g = x
            Case 1 : r = x : g = c
            Case 2 : g = c : b = x
            Case 3 : g = x : b = c
            Case 4 : r = x : b = c
            Case Else : r = c : b = x
        End Select
        Return Color.FromArgb(CInt((r + m) * 255), CInt((g + m) * 255), CInt((b + m) * 255))
    End Function

    ''' <summary>Draws another colour range on the colour pad: a box of its average colour.</summary>
    Public Sub DrawOtherColorArea(ByVal hLow As Double, ByVal hUpp As Double, ByVal sLow As Double, ByVal sUpp As Double, ByVal color As Color, ByVal g As Graphics)
        Using p As New Pen(color)
            g.DrawRectangle(p, CSng(hLow / 360 * Width), CSng((255 - sUpp) / 255 * Height), CSng((hUpp - hLow) / 360 * Width), CSng((sUpp - sLow) / 255 * Height))
        End Using
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        RaiseEvent PaintColorPad(Me, e)
    End Sub
End Class
