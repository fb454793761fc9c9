' Stand-in for the controller SDK's control library (FZ_CustomControl): a colour (R, G, B) and its allowed range (GR, GG, GB), each bound to its own unit data (DataIdent_R ...). Taking the colour in a figure from the image (GetFigureColor) is the device's.
Partial Public Class ColorSetControl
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
    Public Property DataIdent_R As String = ""
    Public Property DataIdent_G As String = ""
    Public Property DataIdent_B As String = ""
    Public Property DataIdent_GR As String = ""
    Public Property DataIdent_GG As String = ""
    Public Property DataIdent_GB As String = ""
    Public Property ColorRangeSupport As Boolean
    Public Property CompactMode As Boolean
    Public Property ImageWindow As SetupImageWindow

    ''' <summary>Raised after the user changed one of the numbers.</summary>
    Public Event ValueChanged As EventHandler

    Private ReadOnly _values As New Dictionary(Of String, Double)

    Public Property R As Integer
        Get
            Return CType(GetNumber("R"), Integer)
        End Get
        Set(ByVal value As Integer)
            SetNumber("R", value)
        End Set
    End Property

    Public Property G As Integer
        Get
            Return CType(GetNumber("G"), Integer)
        End Get
        Set(ByVal value As Integer)
            SetNumber("G", value)
        End Set
    End Property

    Public Property B As Integer
        Get
            Return CType(GetNumber("B"), Integer)
        End Get
        Set(ByVal value As Integer)
            SetNumber("B", value)
        End Set
    End Property

    Public Property GR As Integer
        Get
            Return CType(GetNumber("GR"), Integer)
        End Get
        Set(ByVal value As Integer)
            SetNumber("GR", value)
        End Set
    End Property

    Public Property GG As Integer
        Get
            Return CType(GetNumber("GG"), Integer)
        End Get
        Set(ByVal value As Integer)
            SetNumber("GG", value)
        End Set
    End Property

    Public Property GB As Integer
        Get
            Return CType(GetNumber("GB"), Integer)
        End Get
        Set(ByVal value As Integer)
            SetNumber("GB", value)
        End Set
    End Property

    Private Function IdentOf(ByVal field As String) As String
        Select Case field
            Case "R" : Return DataIdent_R
            Case "G" : Return DataIdent_G
            Case "B" : Return DataIdent_B
            Case "GR" : Return DataIdent_GR
            Case "GG" : Return DataIdent_GG
            Case "GB" : Return DataIdent_GB
        End Select
        Return ""
    End Function

    Private Function GetNumber(ByVal field As String) As Double
        Dim d As Double
        _values.TryGetValue(field, d)
        Return d
    End Function

    ''' <summary>Holds a number; a change is written to its unit data (WriteBack) and raises ValueChanged.</summary>
    Private Sub SetNumber(ByVal field As String, ByVal value As Double)
        Dim changed As Boolean = (GetNumber(field) <> value)
        _values(field) = value
        If Not changed OrElse Updating > 0 Then Return
        WriteBack(Me, UnitNo, IdentOf(field), value, RefreshWindow)
        RaiseEvent ValueChanged(Me, EventArgs.Empty)
    End Sub

    ''' <summary>Takes each number from its unit data.</summary>
    Public Function UpdateTargetData() As Integer
        If StopChangeEvent Then Updating += 1
        Try
            For Each field As String In New String() {"R", "G", "B", "GR", "GG", "GB"}
                Dim d As Double
                If ReadNumber(Me, UnitNo, IdentOf(field), d) Then SetNumber(field, d)
            Next
        Finally
            If StopChangeEvent Then Updating -= 1
        End Try
        Return 0
    End Function

    Public Event ColorExtracted As EventHandler

    ''' <summary>Takes the colour inside a figure of the image: the image is the device's, so the colour stays as it is and ColorExtracted reports the (unchanged) colour.</summary>
    Public Sub GetFigureColor(ByVal figure As Object)
        RaiseEvent ColorExtracted(Me, EventArgs.Empty)
    End Sub

    ''' <summary>The same for a caller that hands its figure buffer by reference (052 is C#: ref int[]).</summary>
    Public Sub GetFigureColor(ByRef figure() As Integer)
        GetFigureColor(CObj(figure))
    End Sub
End Class
