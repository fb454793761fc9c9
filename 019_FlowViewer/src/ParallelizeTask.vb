''' <summary>
''' Draws a parallel-task unit as either a collapsed 160 by 26 box or an expanded six-point outline.
''' The unit counts as collapsed when ExpandFlag is 0 or UnitList is empty, both in UpdateUnitRegion
''' and in DrawUnit's frame step, while the "&gt;&gt;"/"&lt;&lt;" marker follows ExpandFlag alone.
''' GetPolygonPoints builds the expanded outline from the span counters and UnitLevel. The header
''' overlays are drawn last, at the same offsets in both forms.
''' </summary>
Public Class ParallelizeTask
    Inherits Unit_Base

    ''' <summary>
    ''' ユニットの各ポイント(開始点・間の点・終了点)を算出する.
    ''' </summary>
    ''' <param name="location">開始座標</param>
    ''' <param name="endX">幅</param>
    ''' <param name="endY">高さ</param>
    ''' <param name="pnlWidth">パネル幅</param>
    ''' <param name="pnlHeight">パネル高さ</param>
    Private Function GetPolygonPoints(ByVal location As Point,
                                      ByVal endX As Integer,
                                      ByVal endY As Integer,
                                      ByVal pnlWidth As Integer,
                                      ByVal pnlHeight As Integer,
                                      Optional ByVal off As Integer = 0) As Point()

        ' This is the same geometry as the folder outline: a full-width 26-pixel header plus a
        ' right-hand column from x+160 down to endY. With location (0,0), endX 340, endY 80 and
        ' off 1, the points are (0,0), (339,0), (339,79), (160,79), (160,25), (0,25).
        Dim polygon As Point() = New Point(5) {}

        polygon(0).X = location.X
        polygon(0).Y = location.Y

        polygon(1).X = location.X + endX - off
        polygon(1).Y = location.Y

        polygon(2).X = location.X + endX - off
        polygon(2).Y = location.Y + endY - off

        polygon(3).X = location.X + 160
        polygon(3).Y = location.Y + endY - off

        polygon(4).X = location.X + 160
        polygon(4).Y = location.Y + 26 - off

        polygon(5).X = location.X
        polygon(5).Y = location.Y + 26 - off

        ' Each vertex is clamped to 180 pixels beyond the panel's sides and 46 beyond its top and
        ' bottom, so off-screen parts are drawn with bounded coordinates; with pnlHeight 600, a Y
        ' of -300 becomes -46.
        For index As Integer = 0 To 5

            If (polygon(index).X < -180) Then
                polygon(index).X = -180
            End If

            If (polygon(index).X > pnlWidth + 180) Then
                polygon(index).X = pnlWidth + 180
            End If

            If (polygon(index).Y < -46) Then
                polygon(index).Y = -46
            End If

            If (polygon(index).Y > pnlHeight + 46) Then
                polygon(index).Y = pnlHeight + 46
            End If
        Next

        Return polygon
    End Function

    ''' <summary>
    ''' ユニットの総サイズを算出する.
    ''' </summary>
    Public Overrides Sub UpdateUnitRegion()

        ' An expanded task with no child units keeps the collapsed 160 by 26 size.
        If (Me.ExpandFlag = 0 OrElse Me.UnitList.Count = 0) Then
            Me.UnitWidth = 160
            Me.UnitHeight = 26
            Return
        End If

        ' Example: 2 columns, 2 layers and UnitLevel 2 give 2*160+20*1 = 340 by 2*46-10-2 = 80.
        Me.UnitWidth = (Me.UnitAreaEndNo * 160) + (20 * (Me.UnitAreaEndNo - 1))
        Me.UnitHeight = (Me.UnitLayerEndNo * 46) - 10 - Me.UnitLevel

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

        ' This is the same test as UpdateUnitRegion, so the rectangle uses the
        ' UnitWidth/UnitHeight that UpdateUnitRegion stored for the collapsed case.
        If (Me.ExpandFlag = 0 Or Me.UnitList.Count = 0) Then

            If (Me.Selected) Then
                Using unitBrush As New SolidBrush(Color.PaleTurquoise), unitPen As New Pen(Color.Black, 2)
                    graphic.FillRectangle(unitBrush, locationX, locationY, Me.UnitWidth, Me.UnitHeight)
                    graphic.DrawRectangle(unitPen, locationX, locationY, Me.UnitWidth, Me.UnitHeight)
                End Using
            ElseIf (Not Me.UnitEnable Or Me.m_parentForm.GetDisableUnit(UnitNo, 1) = 1) Then
                Using unitBrush As New SolidBrush(Color.DarkGray), unitPen As New Pen(Color.Black, 1)
                    graphic.FillRectangle(unitBrush, locationX, locationY, Me.UnitWidth, Me.UnitHeight)
                    graphic.DrawRectangle(unitPen, locationX, locationY, Me.UnitWidth - 1, Me.UnitHeight - 1)
                End Using
            ElseIf (Me.UnitEnable) Then
                Using unitBrush As New SolidBrush(Color.White), unitPen As New Pen(Color.Black, 1)
                    graphic.FillRectangle(unitBrush, locationX, locationY, Me.UnitWidth, Me.UnitHeight)
                    graphic.DrawRectangle(unitPen, locationX, locationY, Me.UnitWidth - 1, Me.UnitHeight - 1)
                End Using
            End If

            ' Collapsed drawing clears the span counters that the expanded width and height
            ' formulas in this class read.
            Me.UnitAreaEndNo = 0
            Me.UnitLayerEndNo = 0

        Else

            Dim width As Integer = (Me.UnitAreaEndNo * 160) + (20 * (Me.UnitAreaEndNo - 1))
            Dim height As Integer = (Me.UnitLayerEndNo * 46) - 10 - Me.UnitLevel

            ' The polygon is built per branch. The selected state passes off 0 for the 2-pixel
            ' pen; the other states pass off 1 so the 1-pixel outline ends inside the fill, just
            ' as the rectangle branch does with width-1.
            If (Me.Selected) Then
                Dim polygon As Point() = GetPolygonPoints(location, width, height, pnlWidth, pnlHeight, 0)
                Using unitBrush As New SolidBrush(Color.PaleTurquoise), unitPen As New Pen(Color.Black, 2)
                    graphic.FillPolygon(unitBrush, polygon)
                    graphic.DrawPolygon(unitPen, polygon)
                End Using
            ElseIf (Not Me.UnitEnable Or Me.m_parentForm.GetDisableUnit(UnitNo, 1) = 1) Then
                Dim polygon As Point() = GetPolygonPoints(location, width, height, pnlWidth, pnlHeight, 1)
                Using unitBrush As New SolidBrush(Color.DarkGray), unitPen As New Pen(Color.Black, 1)
                    graphic.FillPolygon(unitBrush, polygon)
                    graphic.DrawPolygon(unitPen, polygon)
                End Using
            ElseIf (Me.UnitEnable) Then
                Dim polygon As Point() = GetPolygonPoints(location, width, height, pnlWidth, pnlHeight, 1)
                ' The enabled fill is Common.GetBackGroundColor for UnitLevel with True;
                ' FolderUnit passes False.
                Using unitBrush As New SolidBrush(Common.GetBackGroundColor(Me.UnitLevel, True)), unitPen As New Pen(Color.Black, 1)
                    graphic.FillPolygon(unitBrush, polygon)
                    graphic.DrawPolygon(unitPen, polygon)
                End Using
            End If
        End If

        ' The marker follows ExpandFlag only, so an expanded task with an empty UnitList gets the
        ' collapsed rectangle but shows "<<" rather than ">>".
        If (Me.ExpandFlag = 0) Then
            Using textFont As New Font("ＭＳ ゴシック", 9, FontStyle.Regular), textBrush As New SolidBrush(Color.Black)
                graphic.DrawString(">>", textFont, textBrush, locationX + 160 - 40, locationY + 13 - 5)
            End Using
        ElseIf (locationX > -180 OrElse locationX < pnlWidth + 180 OrElse locationY > -46 OrElse locationY < pnlHeight + 46) Then
            Using textFont As New Font("ＭＳ ゴシック", 9, FontStyle.Regular), textBrush As New SolidBrush(Color.Black)
                graphic.DrawString("<<", textFont, textBrush, locationX + 160 - 40, locationY + 13 - 5)
            End Using
        End If

        If (locationX > -180 OrElse locationX < pnlWidth + 180 OrElse locationY > -46 OrElse locationY < pnlHeight + 46) Then
            ' The judgement image sits 24 pixels in from the right of the 160-pixel header.
            ' UnitJudge 1 shows the first image, -1 or less the second, and any other value none.
            If (Me.UnitJudge = 1) Then
                graphic.DrawImage(Me.m_parentForm.ImageListOKNG.Images(0), locationX + 160 - 24, locationY + 2)
            ElseIf (Me.UnitJudge <= -1) Then
                graphic.DrawImage(Me.m_parentForm.ImageListOKNG.Images(1), locationX + 160 - 24, locationY + 2)
            End If

            Using textFont As New Font("ＭＳ ゴシック", 9, FontStyle.Regular), textBrush As New SolidBrush(Color.Black)
                graphic.DrawString(UnitString, textFont, textBrush, locationX + 27, locationY + 6)
            End Using

            If (Not IconImage Is Nothing) Then
                graphic.DrawImage(IconImage, locationX + 1, locationY + 1)
            End If

            ' The mask is drawn last at the icon's origin, so it covers the icon; DrawMaskIcon
            ' receives Y before X.
            If (Me.m_parentForm.GetDisableUnit(UnitNo, 1) = 1) Then
                DrawMaskIcon(graphic, locationY + 1, locationX + 1)
            End If
        End If

    End Sub

    Public Sub New(parentForm As FlowViewerForm)
        MyBase.New(parentForm)
    End Sub

End Class
