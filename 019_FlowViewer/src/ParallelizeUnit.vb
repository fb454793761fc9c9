''' <summary>
''' Draws a parallel-processing unit with an orange-red frame, in a collapsed or expanded form
''' chosen by ExpandFlag alone. UpdateUnitRegion and DrawUnit share the span counters
''' (UnitAreaEndNo, UnitLayerEndNo) and UnitLevel. The first turns them into UnitWidth/UnitHeight,
''' and the second recomputes the same width and height for the expanded outline from
''' GetPolygonPoints. The header overlays are drawn last, at the same offsets in both forms.
''' </summary>
Public Class ParallelizeUnit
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

        ' The six vertices give a 26-pixel header across the full width and a right-hand column
        ' from x+160 down to endY. off moves the right edge, the bottom and the header's lower
        ' edge in by that many pixels.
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

        ' The clamp keeps every vertex within 180 pixels beyond the panel horizontally and 46
        ' vertically; with pnlWidth 800, an X of -500 becomes -180.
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

        If (Me.ExpandFlag = 0) Then
            Me.UnitWidth = 160
            Me.UnitHeight = 26
            Return
        End If

        ' Example: 4 columns, 3 layers and UnitLevel 1 give 4*160+20*3 = 700 wide and 3*46-10-1 =
        ' 127 high.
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

        If (Me.ExpandFlag = 0) Then

            If (Me.Selected) Then
                ' Stock Brushes and Pens are shared system objects and are not disposed; only the
                ' pens, brushes and fonts created here sit in Using blocks.
                graphic.FillRectangle(Brushes.PaleTurquoise, locationX, locationY, Me.UnitWidth, Me.UnitHeight)
                ' The selected frame uses a new 2-pixel orange-red pen at full size. The other
                ' states use the 1-pixel stock pen one pixel smaller, so the outline stays inside
                ' the fill.
                Using selPen As New Pen(Color.OrangeRed, 2)
                    graphic.DrawRectangle(selPen, locationX, locationY, Me.UnitWidth, Me.UnitHeight)
                End Using
            ElseIf (Not Me.UnitEnable Or Me.m_parentForm.GetDisableUnit(UnitNo, 1) = 1) Then
                graphic.FillRectangle(Brushes.DarkGray, locationX, locationY, Me.UnitWidth, Me.UnitHeight)
                graphic.DrawRectangle(Pens.OrangeRed, locationX, locationY, Me.UnitWidth - 1, Me.UnitHeight - 1)
            ElseIf (Me.UnitEnable) Then
                graphic.FillRectangle(Brushes.White, locationX, locationY, Me.UnitWidth, Me.UnitHeight)
                graphic.DrawRectangle(Pens.OrangeRed, locationX, locationY, Me.UnitWidth - 1, Me.UnitHeight - 1)
            End If

            Using labelFont As New Font("ＭＳ ゴシック", 9, FontStyle.Regular)
                graphic.DrawString(">>", labelFont, Brushes.Black, locationX + 160 - 40, locationY + 13 - 5)
            End Using

            ' Collapsed drawing zeroes the span counters that the expanded width and height
            ' formulas in this class read.
            Me.UnitAreaEndNo = 0
            Me.UnitLayerEndNo = 0

        Else

            ' These are the same formulas as UpdateUnitRegion; the polygon is sized from them, not
            ' from UnitWidth/UnitHeight.
            Dim width As Integer = (Me.UnitAreaEndNo * 160) + (20 * (Me.UnitAreaEndNo - 1))
            Dim height As Integer = (Me.UnitLayerEndNo * 46) - 10 - Me.UnitLevel

            If (Me.Selected) Then
                ' off is 0 for the 2-pixel selected pen. The 1-pixel states pass off 1, matching
                ' the width-1 rectangles of the collapsed form.
                Dim polygon As Point() = GetPolygonPoints(location, width, height, pnlWidth, pnlHeight, 0)
                graphic.FillPolygon(Brushes.PaleTurquoise, polygon)
                Using selPen As New Pen(Color.OrangeRed, 2)
                    graphic.DrawPolygon(selPen, polygon)
                End Using
            ElseIf (Not Me.UnitEnable Or Me.m_parentForm.GetDisableUnit(UnitNo, 1) = 1) Then
                Dim polygon As Point() = GetPolygonPoints(location, width, height, pnlWidth, pnlHeight, 1)
                graphic.FillPolygon(Brushes.DarkGray, polygon)
                graphic.DrawPolygon(Pens.OrangeRed, polygon)
            ElseIf (Me.UnitEnable) Then
                Dim polygon As Point() = GetPolygonPoints(location, width, height, pnlWidth, pnlHeight, 1)
                ' The enabled fill is Common.GetBackGroundColor for UnitLevel with True. That
                ' brush is created here, so it is disposed, while the outline uses the stock pen.
                Using levelBrush As New SolidBrush(Common.GetBackGroundColor(Me.UnitLevel, True))
                    graphic.FillPolygon(levelBrush, polygon)
                End Using
                graphic.DrawPolygon(Pens.OrangeRed, polygon)
            End If

            If (locationX > -180 OrElse locationX < pnlWidth + 180 OrElse locationY > -46 OrElse locationY < pnlHeight + 46) Then
                Using labelFont As New Font("ＭＳ ゴシック", 9, FontStyle.Regular)
                    graphic.DrawString("<<", labelFont, Brushes.Black, locationX + 160 - 40, locationY + 13 - 5)
                End Using
            End If
        End If

        If (locationX > -180 OrElse locationX < pnlWidth + 180 OrElse locationY > -46 OrElse locationY < pnlHeight + 46) Then
            ' UnitJudge 1 draws the first image of ImageListOKNG and -1 or less the second, 24
            ' pixels in from the header's right edge; other values draw nothing.
            If (Me.UnitJudge = 1) Then
                graphic.DrawImage(Me.m_parentForm.ImageListOKNG.Images(0), locationX + 160 - 24, locationY + 2)
            ElseIf (Me.UnitJudge <= -1) Then
                graphic.DrawImage(Me.m_parentForm.ImageListOKNG.Images(1), locationX + 160 - 24, locationY + 2)
            End If

            Using labelFont As New Font("ＭＳ ゴシック", 9, FontStyle.Regular)
                graphic.DrawString(UnitString, labelFont, Brushes.Black, locationX + 27, locationY + 6)
            End Using

            If (Not IconImage Is Nothing) Then
                graphic.DrawImage(IconImage, locationX + 1, locationY + 1)
            End If

            ' The mask is drawn last at the icon's origin, with Y passed before X.
            If (Me.m_parentForm.GetDisableUnit(UnitNo, 1) = 1) Then
                DrawMaskIcon(graphic, locationY + 1, locationX + 1)
            End If
        End If

    End Sub

    Public Sub New(parentForm As FlowViewerForm)
        MyBase.New(parentForm)
    End Sub
End Class
