''' <summary>
''' Draws a plain flow unit as a fixed 160 by 26 rectangle. UpdateUnitRegion sets the size, and
''' DrawUnit fills the rectangle by state and then adds the judgement image, label, icon and mask;
''' the panel size arguments are not used.
''' </summary>
Public Class NormalUnit
    Inherits Unit_Base

    ''' <summary>
    ''' ユニットの総サイズを算出する.
    ''' </summary>
    Public Overrides Sub UpdateUnitRegion()

        Me.UnitWidth = 160
        Me.UnitHeight = 26

    End Sub

    ''' <summary>
    ''' レイアウト情報を元にユニットを描画する.(平行処理可視化画面で使用)
    ''' </summary>
    ''' <param name="graphic">描画対象のグラフィック</param>
    ''' <param name="location">開始座標</param>
    ''' <param name="pnlWidth">パネルの幅</param>
    ''' <param name="pnlHeight">パネルの高さ</param>
    Public Overrides Sub DrawUnit(ByRef graphic As Graphics,
                                   ByVal location As Point,
                                   Optional ByVal pnlWidth As Integer = 0,
                                   Optional ByVal pnlHeight As Integer = 0)

        Dim locationX As Integer = location.X
        Dim locationY As Integer = location.Y

        ' Selection takes priority over the disabled look. Only the selected frame uses the full
        ' size and a 2-pixel pen; the others shrink by one pixel so the 1-pixel outline stays
        ' inside the fill.
        If (Me.Selected) Then
            Using fillBrush As New SolidBrush(Color.PaleTurquoise), borderPen As New Pen(Color.Black, 2)
                graphic.FillRectangle(fillBrush, locationX, locationY, Me.UnitWidth, Me.UnitHeight)
                graphic.DrawRectangle(borderPen, locationX, locationY, Me.UnitWidth, Me.UnitHeight)
            End Using
        ElseIf (Not Me.UnitEnable Or Me.m_parentForm.GetDisableUnit(UnitNo, 1) = 1) Then
            Using fillBrush As New SolidBrush(Color.DarkGray), borderPen As New Pen(Color.Black, 1)
                graphic.FillRectangle(fillBrush, locationX, locationY, Me.UnitWidth, Me.UnitHeight)
                graphic.DrawRectangle(borderPen, locationX, locationY, Me.UnitWidth - 1, Me.UnitHeight - 1)
            End Using
        ElseIf (Me.UnitEnable) Then
            Using fillBrush As New SolidBrush(Color.White), borderPen As New Pen(Color.Black, 1)
                graphic.FillRectangle(fillBrush, locationX, locationY, Me.UnitWidth, Me.UnitHeight)
                graphic.DrawRectangle(borderPen, locationX, locationY, Me.UnitWidth - 1, Me.UnitHeight - 1)
            End Using
        End If

        ' End-of-folder, end-of-parallel and end units never show a judgement image, whatever
        ' UnitJudge holds. For other types, 1 picks the first image and -1 or less picks the
        ' second.
        If (Me.UnitType <> UNIT_TYPE.TYPE_FOLDER_ED AndAlso Me.UnitType <> UNIT_TYPE.TYPE_PARALLELIZE_ED AndAlso Me.UnitType <> UNIT_TYPE.TYPE_END) Then
            If (Me.UnitJudge = 1) Then
                graphic.DrawImage(Me.m_parentForm.ImageListOKNG.Images(0), locationX + 160 - 24, locationY + 2)
            ElseIf (Me.UnitJudge <= -1) Then
                graphic.DrawImage(Me.m_parentForm.ImageListOKNG.Images(1), locationX + 160 - 24, locationY + 2)
            End If
        End If

        ' The icon is drawn after the label at x+1, so an icon wider than 26 pixels paints over
        ' the start of the label.
        Using textFont As New Font("ＭＳ ゴシック", 9, FontStyle.Regular), textBrush As New SolidBrush(Color.Black)
            graphic.DrawString(UnitString, textFont, textBrush, locationX + 27, locationY + 6)
        End Using

        If (Not IconImage Is Nothing) Then
            graphic.DrawImage(IconImage, locationX + 1, locationY + 1)
        End If

        ' The mask is skipped for the two closing types. Unlike the judgement image, it is still
        ' drawn for TYPE_END when GetDisableUnit returns 1.
        If ((Me.m_parentForm.GetDisableUnit(UnitNo, 1) = 1) And (Me.UnitType <> UNIT_TYPE.TYPE_FOLDER_ED AndAlso Me.UnitType <> UNIT_TYPE.TYPE_PARALLELIZE_ED)) Then
            DrawMaskIcon(graphic, locationY + 1, locationX + 1)
        End If

    End Sub

    Public Sub New(parentForm As FlowViewerForm)
        MyBase.New(parentForm)
    End Sub

End Class
