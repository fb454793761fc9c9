''' <summary>
''' Draws a folder unit in a collapsed or an expanded form, chosen by ExpandFlag. UpdateUnitRegion
''' sizes the unit from the span counters (UnitAreaEndNo, UnitLayerEndNo) and UnitLevel, and
''' DrawUnit reads the same values, so both depend on them being consistent. Collapsed, the unit is
''' a 160 by 26 box marked "&gt;&gt;". Expanded, it is a six-point outline from GetPolygonPoints
''' marked "&lt;&lt;". The judgement image, icon, label and mask are then drawn at the same header
''' offsets in both forms.
''' </summary>
Public Class FolderUnit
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

        ' The outline is a 26-pixel header across the full width plus a column from x+160 to the
        ' right edge running down to endY, which leaves the left 160 pixels below the header
        ' outside the shape. With location (0,0), endX 520, endY 172 and off 0, the points are
        ' (0,0), (520,0), (520,172), (160,172), (160,26), (0,26).
        Dim polygon As Point() = New Point(5) {}

        polygon(0).X = location.X
        polygon(0).Y = location.Y

        ' off pulls the right edge, the bottom and the header's lower edge in by that many pixels;
        ' the one call in this class passes 0.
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

        ' Each vertex is clamped to a band 180 pixels (one 160-pixel unit plus a 20-pixel gap)
        ' beyond the panel's sides and 46 pixels (the layer step used in UpdateUnitRegion) beyond
        ' its top and bottom, so a large off-screen outline is drawn with bounded coordinates.
        ' With pnlWidth 800, an X of 1500 becomes 980.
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

        ' Width is UnitAreaEndNo columns of 160 with 20-pixel gaps between them; height is
        ' UnitLayerEndNo rows of 46, less 10, less UnitLevel. For example, 3 columns, 4 layers and
        ' level 2 give 3*160+20*2 = 520 by 4*46-10-2 = 172.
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
                Using fillBrush As New SolidBrush(Color.PaleTurquoise), framePen As New Pen(Color.Black, 2)
                    ' The selected frame is drawn at full size with a 2-pixel pen. The other
                    ' states draw the border one pixel smaller, because a GDI+ rectangle outline
                    ' covers width+1 pixels; this keeps it inside the fill.
                    graphic.FillRectangle(fillBrush, locationX, locationY, Me.UnitWidth, Me.UnitHeight)
                    graphic.DrawRectangle(framePen, locationX, locationY, Me.UnitWidth, Me.UnitHeight)
                End Using
            ElseIf (Not Me.UnitEnable Or Me.m_parentForm.GetDisableUnit(UnitNo, 1) = 1) Then
                Using fillBrush As New SolidBrush(Color.DarkGray), framePen As New Pen(Color.Black, 1)
                    graphic.FillRectangle(fillBrush, locationX, locationY, Me.UnitWidth, Me.UnitHeight)
                    graphic.DrawRectangle(framePen, locationX, locationY, Me.UnitWidth - 1, Me.UnitHeight - 1)
                End Using
            ElseIf (Me.UnitEnable) Then
                Using fillBrush As New SolidBrush(Color.White), framePen As New Pen(Color.Black, 1)
                    graphic.FillRectangle(fillBrush, locationX, locationY, Me.UnitWidth, Me.UnitHeight)
                    graphic.DrawRectangle(framePen, locationX, locationY, Me.UnitWidth - 1, Me.UnitHeight - 1)
                End Using
            End If

            Using textFont As New Font("ＭＳ ゴシック", 9, FontStyle.Regular), textBrush As New SolidBrush(Color.Black)
                graphic.DrawString(">>", textFont, textBrush, locationX + 160 - 40, locationY + 13 - 5)
            End Using

            ' Collapsed drawing clears the span counters that the expanded size formulas in this
            ' class read, so expanded sizing relies on them being set again afterwards.
            Me.UnitAreaEndNo = 0
            Me.UnitLayerEndNo = 0

        Else

            ' Recomputed from the counters with the same formulas as UpdateUnitRegion, rather than
            ' read from UnitWidth/UnitHeight.
            Dim width As Integer = (Me.UnitAreaEndNo * 160) + (20 * (Me.UnitAreaEndNo - 1))
            Dim height As Integer = (Me.UnitLayerEndNo * 46) - 10 - Me.UnitLevel

            Dim polygon As Point() = GetPolygonPoints(location, width, height, pnlWidth, pnlHeight, 0)

            If (Me.Selected) Then
                Using fillBrush As New SolidBrush(Color.PaleTurquoise), framePen As New Pen(Color.Black, 2)
                    graphic.FillPolygon(fillBrush, polygon)
                    graphic.DrawPolygon(framePen, polygon)
                End Using
            ElseIf (Not Me.UnitEnable Or Me.m_parentForm.GetDisableUnit(UnitNo, 1) = 1) Then
                Using fillBrush As New SolidBrush(Color.DarkGray), framePen As New Pen(Color.Black, 1)
                    graphic.FillPolygon(fillBrush, polygon)
                    graphic.DrawPolygon(framePen, polygon)
                End Using
            ElseIf (Me.UnitEnable) Then
                ' The enabled, unselected fill comes from Common.GetBackGroundColor keyed by
                ' UnitLevel, with False as the second argument; the parallelize classes pass True.
                Using fillBrush As New SolidBrush(Common.GetBackGroundColor(Me.UnitLevel, False)), framePen As New Pen(Color.Black, 1)
                    graphic.FillPolygon(fillBrush, polygon)
                    graphic.DrawPolygon(framePen, polygon)
                End Using
            End If

            If (locationX > -180 OrElse locationX < pnlWidth + 180 OrElse locationY > -46 OrElse locationY < pnlHeight + 46) Then
                Using textFont As New Font("ＭＳ ゴシック", 9, FontStyle.Regular), textBrush As New SolidBrush(Color.Black)
                    graphic.DrawString("<<", textFont, textBrush, locationX + 160 - 40, locationY + 13 - 5)
                End Using
            End If
        End If

        If (locationX > -180 OrElse locationX < pnlWidth + 180 OrElse locationY > -46 OrElse locationY < pnlHeight + 46) Then
            If (Me.UnitJudge = 1) Then
                ' The header overlays use the same offsets as NormalUnit: image at x+136, icon at
                ' (x+1, y+1), label at (x+27, y+6).
                graphic.DrawImage(Me.m_parentForm.ImageListOKNG.Images(0), locationX + 160 - 24, locationY + 2)
            ElseIf (Me.UnitJudge <= -1) Then
                graphic.DrawImage(Me.m_parentForm.ImageListOKNG.Images(1), locationX + 160 - 24, locationY + 2)
            End If
            If (Not IconImage Is Nothing) Then
                graphic.DrawImage(IconImage, locationX + 1, locationY + 1)
            End If
            Using textFont As New Font("ＭＳ ゴシック", 9, FontStyle.Regular), textBrush As New SolidBrush(Color.Black)
                graphic.DrawString(UnitString, textFont, textBrush, locationX + 27, locationY + 6)
            End Using
            If (Me.m_parentForm.GetDisableUnit(UnitNo, 1) = 1) Then
                DrawMaskIcon(graphic, locationY + 1, locationX + 1)
            End If
        End If

    End Sub

    Public Sub New(parentForm As FlowViewerForm)
        MyBase.New(parentForm)
    End Sub

End Class
