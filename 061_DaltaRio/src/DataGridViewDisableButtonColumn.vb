''' <summary>
''' Button column whose buttons are drawn greyed while their cell is read-only (the cell itself,
''' its row, its column or the whole grid).
''' </summary>
Public Class DataGridViewDisableButtonColumn
    Inherits DataGridViewButtonColumn

    Public Sub New()
        ' The column's CellTemplate makes every cell the grid creates for this column a
        ' DataGridViewDisableButtonCell, so rows added later are also drawn by the Paint override
        ' below.
        Me.CellTemplate = New DataGridViewDisableButtonCell()
    End Sub

End Class

Public Class DataGridViewDisableButtonCell
    Inherits DataGridViewButtonCell

    Protected Overrides Sub Paint(ByVal graphics As Graphics, ByVal clipBounds As Rectangle, ByVal cellBounds As Rectangle, _
                                  ByVal rowIndex As Integer, ByVal elementState As DataGridViewElementStates, ByVal value As Object, _
                                  ByVal formattedValue As Object, ByVal errorText As String, ByVal cellStyle As DataGridViewCellStyle, _
                                  ByVal advancedBorderStyle As DataGridViewAdvancedBorderStyle, ByVal paintParts As DataGridViewPaintParts)
        ' elementState carries the ReadOnly flag when the cell, its row, its column or the grid is
        ' read-only; with the flag clear, the ordinary enabled button is drawn and nothing below
        ' runs.
        If (elementState And DataGridViewElementStates.ReadOnly) = 0 Then
            MyBase.Paint(graphics, clipBounds, cellBounds, rowIndex, elementState, value, formattedValue, errorText, _
                         cellStyle, advancedBorderStyle, paintParts)
            Exit Sub
        End If
        ' Background and border are painted only when the grid asks for those parts, just as the
        ' base cell would do.
        If (paintParts And DataGridViewPaintParts.Background) <> 0 Then
            Using backBrush As New SolidBrush(cellStyle.BackColor)
                graphics.FillRectangle(backBrush, cellBounds)
            End Using
        End If
        If (paintParts And DataGridViewPaintParts.Border) <> 0 Then
            PaintBorder(graphics, clipBounds, cellBounds, cellStyle, advancedBorderStyle)
        End If
        Dim buttonArea As Rectangle = cellBounds
        ' BorderWidths gives the left and top border widths in X and Y, so the button is moved
        ' inside those borders before it is drawn.
        Dim border As Rectangle = BorderWidths(advancedBorderStyle)
        buttonArea.X += border.X
        buttonArea.Y += border.Y
        buttonArea.Width -= border.Width
        buttonArea.Height -= border.Height
        ' The button is always drawn with the Disabled state and without focus, using the
        ' formatted value as its caption.
        ButtonRenderer.DrawButton(graphics, buttonArea, CStr(formattedValue), cellStyle.Font, False, _
                                  VisualStyles.PushButtonState.Disabled)
    End Sub

End Class
