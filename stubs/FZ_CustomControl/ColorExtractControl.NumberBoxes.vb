' Stand-in for the controller SDK's control library (FZ_CustomControl): ColorExtractControl's number boxes, in which the user types the HSV range; a typed number is written to its unit data and raises ValueChanged.
Partial Public Class ColorExtractControl
    Private ReadOnly _boxes As New Dictionary(Of String, NumberEdit)

    Public Sub New()
        Dim row As New FlowLayoutPanel()
        row.Dock = DockStyle.Bottom
        row.Height = 28
        For Each field As String In New String() {"H_Low", "H_Upp", "S_Low", "S_Upp", "V_Low", "V_Upp"}
            Dim box As New NumberEdit()
            box.Name = field
            box.Width = 44
            box.ShowNumber(0, 0)
            AddHandler box.Committed, Sub(v As Double) SetNumber(field, v)
            _boxes(field) = box
            row.Controls.Add(box)
        Next
        Me.Controls.Add(row)
    End Sub

    Private Sub ShowBox(ByVal field As String, ByVal value As Double)
        Dim box As NumberEdit = Nothing
        If _boxes.TryGetValue(field, box) Then box.ShowNumber(value, 0)
    End Sub
End Class
