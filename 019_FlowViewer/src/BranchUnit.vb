''' <summary>
''' Draws a branch unit as a fixed six-sided outline of 161 by 41 pixels. UpdateUnitRegion sets that
''' size. DrawUnit builds the outline through GetPolygonPoints and fills it according to the unit's
''' state. It then draws the judgement image, the label, the icon and the mask in that order, so
''' later items paint over earlier ones; the panel size arguments are not used here.
''' </summary>
Public Class BranchUnit
    Inherits Unit_Base

    ''' <summary>
    ''' ユニットの各ポイントを算出する.
    ''' </summary>
    ''' <param name="location">開始座標</param>
    Private Function GetPolygonPoints(ByVal location As Point) As Point()

        ' Six vertices, clockwise from the left shoulder; for location (0,0) they are (1,8),
        ' (80,0), (160,8), (160,32), (80,40), (1,32), giving a point at the top and bottom centre
        ' and flat sides.
        Dim polygon As Point() = New Point(5) {}

        polygon(0).X = location.X + 1
        polygon(0).Y = location.Y + 8

        ' In VB, 160 / 2 is floating-point division, so the sum is a Double and CInt converts it
        ' back to an Integer.
        polygon(1).X = CInt(location.X + 160 / 2)
        polygon(1).Y = location.Y

        polygon(2).X = location.X + 160
        polygon(2).Y = location.Y + 8

        polygon(3).X = location.X + 160
        polygon(3).Y = location.Y + 40 - 8

        polygon(4).X = CInt(location.X + 160 / 2)
        polygon(4).Y = location.Y + 40

        polygon(5).X = location.X + 1
        polygon(5).Y = location.Y + 40 - 8

        Return polygon
    End Function

    ''' <summary>
    ''' ユニットの総サイズを算出する.
    ''' </summary>
    Public Overrides Sub UpdateUnitRegion()
        ' These are one more than the outline's right (x+160) and bottom (y+40) offsets, so the
        ' size counts both end pixels.
        Me.UnitWidth = 161
        Me.UnitHeight = 41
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
        Dim polygon As Point() = GetPolygonPoints(location)

        ' Selection wins over the disabled look: a selected unit gets the turquoise fill and
        ' 2-pixel border even if disabled. The grey look applies when UnitEnable is False or the
        ' parent form's GetDisableUnit returns 1 for this UnitNo.
        If (Me.Selected) Then
            Using unitBrush As New SolidBrush(Color.PaleTurquoise), unitPen As New Pen(Color.Black, 2)
                graphic.FillPolygon(unitBrush, polygon)
                graphic.DrawPolygon(unitPen, polygon)
            End Using
        ElseIf (Not Me.UnitEnable Or Me.m_parentForm.GetDisableUnit(UnitNo, 1) = 1) Then
            Using unitBrush As New SolidBrush(Color.DarkGray), unitPen As New Pen(Color.Black, 1)
                graphic.FillPolygon(unitBrush, polygon)
                graphic.DrawPolygon(unitPen, polygon)
            End Using
        ElseIf (Me.UnitEnable) Then
            Using unitBrush As New SolidBrush(Color.White), unitPen As New Pen(Color.Black, 1)
                graphic.FillPolygon(unitBrush, polygon)
                graphic.DrawPolygon(unitPen, polygon)
            End Using
        End If

        ' UnitJudge 1 draws the first image of ImageListOKNG, and -1 or less draws the second; 0
        ' or values above 1 draw nothing. The image sits 24 pixels in from the right edge, just
        ' below the top shoulder.
        If (Me.UnitJudge = 1) Then
            graphic.DrawImage(Me.m_parentForm.ImageListOKNG.Images(0), locationX + 160 - 24, locationY + 8 + 2)
        ElseIf (Me.UnitJudge <= -1) Then
            graphic.DrawImage(Me.m_parentForm.ImageListOKNG.Images(1), locationX + 160 - 24, locationY + 8 + 2)
        End If

        Using textFont As New Font("ＭＳ ゴシック", 9, FontStyle.Regular), textBrush As New SolidBrush(Color.Black)
            graphic.DrawString(UnitString, textFont, textBrush, locationX + 27, locationY + 14)
        End Using

        If (Not IconImage Is Nothing) Then
            graphic.DrawImage(IconImage, locationX + 2, locationY + 8)
        End If

        ' The mask uses the icon's origin, so it covers the icon; DrawMaskIcon receives the Y
        ' coordinate before the X.
        If (Me.m_parentForm.GetDisableUnit(UnitNo, 1) = 1) Then
            DrawMaskIcon(graphic, locationY + 8, locationX + 2)
        End If

    End Sub

    Public Sub New(parentForm As FlowViewerForm)
        MyBase.New(parentForm)
    End Sub

End Class
