' Stand-in for the controller SDK's control library (FZ_CustomControl): the figure calls that 061 DaltaRio uses to move several figures together.
Partial Public Class Figure

    ''' <summary>Moves the whole figure by the distance between two image points, whatever point is selected.</summary>
    Public Sub MoveFigure2(ByVal fromPoint As Point, ByVal toPoint As Point)
        Dim selected As Integer = Polygon.selectedPoint
        Polygon.selectedPoint = -1
        MoveFigure(fromPoint, toPoint)
        Polygon.selectedPoint = selected
    End Sub

    ''' <summary>An independent copy of the figure: its shape data and point arrays are copied too.</summary>
    Public Function Clone() As Figure
        Dim copy As Figure = CType(Me.MemberwiseClone(), Figure)
        For Each field As System.Reflection.FieldInfo In GetType(Figure).GetFields()
            Dim value As Object = field.GetValue(Me)
            If value Is Nothing OrElse Not field.FieldType.IsNested Then Continue For
            Dim data As Object = Activator.CreateInstance(field.FieldType)
            For Each member As System.Reflection.FieldInfo In field.FieldType.GetFields()
                Dim memberValue As Object = member.GetValue(value)
                If TypeOf memberValue Is Array Then memberValue = CType(memberValue, Array).Clone()
                If Not member.IsLiteral Then member.SetValue(data, memberValue)
            Next
            field.SetValue(copy, data)
        Next
        Return copy
    End Function

End Class
