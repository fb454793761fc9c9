' Stand-in for the controller SDK's control library (FZ_CustomControl): a point (PositionX/PositionY), each bound to its own unit data (DataIdentPosX/DataIdentPosY) and bounded by MinX..MaxX/MinY..MaxY.
Partial Public Class PointSetControl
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
    Public Property DataIdentPosX As String = ""
    Public Property DataIdentPosY As String = ""
    Public Property DecimalDigits As Integer
    Public Property Interval As Integer = 100
    Public Property PushChange As Double = 1
    Public Property PushMargin As Integer = 500
    Public Property MinX As Double
    Public Property MaxX As Double = 99999
    Public Property MinY As Double
    Public Property MaxY As Double = 99999
    Public Property ImageWindow As SetupImageWindow

    ''' <summary>Raised after the user changed one of the numbers.</summary>
    Public Event ValueChanged As EventHandler

    Private ReadOnly _values As New Dictionary(Of String, Double)

    Public Property PositionX As Double
        Get
            Return GetNumber("PositionX")
        End Get
        Set(ByVal value As Double)
            SetNumber("PositionX", value)
        End Set
    End Property

    Public Property PositionY As Double
        Get
            Return GetNumber("PositionY")
        End Get
        Set(ByVal value As Double)
            SetNumber("PositionY", value)
        End Set
    End Property

    Private Function IdentOf(ByVal field As String) As String
        Select Case field
            Case "PositionX" : Return DataIdentPosX
            Case "PositionY" : Return DataIdentPosY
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
        ShowNumbers()
        If Not changed OrElse Updating > 0 Then Return
        WriteBack(Me, UnitNo, IdentOf(field), value, RefreshWindow)
        RaiseEvent ValueChanged(Me, EventArgs.Empty)
    End Sub

    ''' <summary>Takes each number from its unit data.</summary>
    Public Function UpdateTargetData() As Integer
        If StopChangeEvent Then Updating += 1
        Try
            For Each field As String In New String() {"PositionX", "PositionY"}
                Dim d As Double
                If ReadNumber(Me, UnitNo, IdentOf(field), d) Then SetNumber(field, d)
            Next
        Finally
            If StopChangeEvent Then Updating -= 1
        End Try
        Return 0
    End Function

    ''' <summary>The position as a point.</summary>
    Public Property Position As Point
        Get
            Return New Point(CInt(PositionX), CInt(PositionY))
        End Get
        Set(ByVal value As Point)
            PositionX = value.X
            PositionY = value.Y
        End Set
    End Property
End Class
