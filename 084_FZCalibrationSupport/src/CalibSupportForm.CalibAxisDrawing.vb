' Paints the calibration coordinate frame onto pnlMain or pnlZoom during a Paint event.
' DrawCalibData turns the calibration origin and rotation into panel pixels, optionally lays a
' grid for each axis through DrawGridX or DrawGridY, and passes each axis's two end points to
' DrawAxis. DrawAxis asks CalcNode to extend the axis line to where it meets the panel edges, then
' splits it at the origin so the positive and negative halves get their own pens, with an
' arrowhead on the positive half. All routines read the shared setting and setData fields plus
' rotAngle, maxPoint, minPoint, maxGrid and minGrid, and draw only with the Graphics of the
' PaintEventArgs they are given.
Imports FZ_CustomControl.MouseControl

Partial Public Class CalibSupportForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

#Region "キャリブ座標の描画"

    ''' <summary>
    ''' キャリブレーション座標データの描画
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <param name="dataNo">使われない場合がある</param>
    ''' <remarks></remarks>
    Private Sub DrawCalibData(ByVal sender As Object, e As PaintEventArgs, dataNo As Integer)
        'キャリブレーション座標の矢印の向き
        Dim dirAngleX As Double
        Dim dirAngleY As Double

        Dim tabIndex As Integer = Me.tabControl.SelectedIndex

        ' offsetX/offsetY hold the panel pixel position of the calibration origin; every axis end
        ' point below is measured from it, and DrawAxis splits the axes there. If sender is
        ' neither panel they stay zero.
        Dim offsetX As Double
        Dim offsetY As Double
        If sender.Equals(Me.pnlMain) Then
            ' On pnlMain the scale is panel width over valDispWidth times setting.ratio pixels per
            ' unit, used for both directions so pixels stay square, and the origin is moved by
            ' minus origin from the panel centre. Example: width 400, valDispWidth 200, ratio 1,
            ' originX 50 gives 2 px per unit and offsetX = -100 + 200 = 100.
            offsetX = ((-setting.originX) * Me.pnlMain.Width / Me.valDispWidth.Value) * setting.ratio + Me.pnlMain.Width / 2
            offsetY = ((-setting.originY) * Me.pnlMain.Width / Me.valDispWidth.Value) * setting.ratio + Me.pnlMain.Height / 2
        ElseIf sender.Equals(Me.pnlZoom) Then
            ' pnlZoom keeps the calibration origin at its centre, so no origin shift or ratio
            ' applies there.
            offsetX = Me.pnlZoom.Width / 2
            offsetY = Me.pnlZoom.Height / 2
        End If

        'キャリブ座標の方向指定
        If setData.baseAxis = RadioGroupControl.RadioGroupButton.First Or setData.baseAxis = RadioGroupControl.RadioGroupButton.Second Then
            ' Both branches end with the X axis at rotAngle and the Y axis at rotAngle + 90
            ' degrees (the second branch gives -90 + 90 = 0 and 0 + 90 = 90 before rotAngle).
            ' Angles are in screen terms, where Y grows downward, so 90 points down and a positive
            ' angle turns clockwise on screen.
            dirAngleX = 0 '右
            dirAngleY = 90 '下
            dirAngleX += rotAngle
            dirAngleY += rotAngle
        Else
            dirAngleX = -90 '上
            dirAngleY = 0 '右
            dirAngleX += rotAngle + 90
            dirAngleY += rotAngle + 90
        End If

        ' The grid is drawn only on tab index 1 with gridLineFlag 1, and before the axes so the
        ' axes paint over it. An axis whose |sin| is below sin 45° lies within 45° of horizontal,
        ' so its parallels are stepped vertically by DrawGridX; otherwise DrawGridY steps them
        ' sideways. Example: rotAngle 30 gives sin 30 = 0.5 for X (DrawGridX) and sin 120 ≈ 0.87
        ' for Y (DrawGridY).
        If tabIndex = 1 And setData.gridLineFlag = 1 Then
            If Math.Abs(Math.Sin(dirAngleX / 180 * Math.PI)) < Math.Sin(45 / 180 * Math.PI) Then
                'x:
                DrawGridX(sender, e, dirAngleX)
            Else
                'y:
                DrawGridY(sender, e, dirAngleX)
            End If

            ' At a rotation of exactly 45° the X axis test above is an exact tie, so the X grid
            ' goes to DrawGridY; the Y axis gets its own test here.
            If Math.Abs(Math.Sin(dirAngleY / 180 * Math.PI)) < Math.Sin(45 / 180 * Math.PI) Then
                'x:
                DrawGridX(sender, e, dirAngleY)
            Else
                'y:
                DrawGridY(sender, e, dirAngleY)
            End If
        End If


        'X軸正方向描画
        'PictureBoxに比例して座標をプロット
        Dim penPosX As New Pen(Color.FromArgb(setData.lineRealXPositive.R, setData.lineRealXPositive.G, setData.lineRealXPositive.B))
        ' The same two pens are restyled and reused for the Y axis further down, so only one pair
        ' is created and both are disposed at the end.
        penPosX.Width = setData.lineRealXPositive.lineWidth
        penPosX.Color = Color.FromArgb(setData.lineRealXPositive.R, setData.lineRealXPositive.G, setData.lineRealXPositive.B)
        penPosX.DashStyle = setData.lineRealXPositive.lineStyle

        'X軸負方向描画
        Dim penNegX As New Pen(Color.FromArgb(setData.lineRealXNegative.R, setData.lineRealXNegative.G, setData.lineRealXNegative.B))
        penNegX.Width = setData.lineRealXNegative.lineWidth
        penNegX.Color = Color.FromArgb(setData.lineRealXNegative.R, setData.lineRealXNegative.G, setData.lineRealXNegative.B)
        penNegX.DashStyle = setData.lineRealXNegative.lineStyle


        ' nodePonX/nodePonY take the end at distance maxPoint along the axis angle and
        ' nodeNonX/nodeNonY the end at minPoint; DrawAxis uses them only to define the line and to
        ' tell on which side the positive end lies.
        Dim nodePonX As Double
        Dim nodeNonX As Double
        Dim nodePonY As Double
        Dim nodeNonY As Double

        ' With rotPolar 1 the axis is mirrored: for LeftBottom and LeftTop the vertical component
        ' is negated, for any other direction the horizontal one. Example at 30° with maxPoint
        ' 100: unmirrored (86.6, 50), first case (86.6, -50), second case (-86.6, 50), each then
        ' added to the origin offset.
        If setData.rotPolar = 1 Then
            If setData.direction = MCBaseCalibData.BaseCalibDirection.LeftBottom Or setData.direction = MCBaseCalibData.BaseCalibDirection.LeftTop Then
                nodePonX = (Math.Cos(dirAngleX * Math.PI / 180) * maxPoint + offsetX)
                nodePonY = (Math.Sin(dirAngleX * Math.PI / 180) * maxPoint) * (-1) + offsetY
                nodeNonX = (Math.Cos(dirAngleX * Math.PI / 180) * minPoint + offsetX)
                nodeNonY = (Math.Sin(dirAngleX * Math.PI / 180) * minPoint) * (-1) + offsetY
            Else
                nodePonX = (Math.Cos(dirAngleX * Math.PI / 180) * maxPoint) * (-1) + offsetX
                nodePonY = (Math.Sin(dirAngleX * Math.PI / 180) * maxPoint) + offsetY
                nodeNonX = (Math.Cos(dirAngleX * Math.PI / 180) * minPoint) * (-1) + offsetX
                nodeNonY = (Math.Sin(dirAngleX * Math.PI / 180) * minPoint) + offsetY
            End If
        Else
            nodePonX = (Math.Cos(dirAngleX * Math.PI / 180) * maxPoint + offsetX)
            nodePonY = (Math.Sin(dirAngleX * Math.PI / 180) * maxPoint + offsetY)
            nodeNonX = (Math.Cos(dirAngleX * Math.PI / 180) * minPoint + offsetX)
            nodeNonY = (Math.Sin(dirAngleX * Math.PI / 180) * minPoint + offsetY)
        End If

        ' The origin offset is passed along because DrawAxis cuts the clipped line at that point
        ' into its positive and negative parts.
        DrawAxis(e, penPosX, penNegX, offsetX, offsetY, nodePonX, nodePonY, nodeNonX, nodeNonY)


        'Y軸描画
        penPosX.Width = setData.lineRealYPositive.lineWidth
        penPosX.Color = Color.FromArgb(setData.lineRealYPositive.R, setData.lineRealYPositive.G, setData.lineRealYPositive.B)
        penPosX.DashStyle = setData.lineRealYPositive.lineStyle

        penNegX.Width = setData.lineRealYNegative.lineWidth
        penNegX.Color = Color.FromArgb(setData.lineRealYNegative.R, setData.lineRealYNegative.G, setData.lineRealYNegative.B)
        penNegX.DashStyle = setData.lineRealYNegative.lineStyle

        nodePonX = 0
        nodePonY = 0
        nodeNonX = 0
        nodeNonY = 0

        ' Same mirroring rule as for the X axis, applied to dirAngleY.
        If setData.rotPolar = 1 Then
            If setData.direction = MCBaseCalibData.BaseCalibDirection.LeftBottom Or setData.direction = MCBaseCalibData.BaseCalibDirection.LeftTop Then
                nodePonX = (Math.Cos(dirAngleY * Math.PI / 180) * maxPoint + offsetX)
                nodePonY = (Math.Sin(dirAngleY * Math.PI / 180) * maxPoint) * (-1) + offsetY
                nodeNonX = (Math.Cos(dirAngleY * Math.PI / 180) * minPoint + offsetX)
                nodeNonY = (Math.Sin(dirAngleY * Math.PI / 180) * minPoint) * (-1) + offsetY
            Else
                nodePonX = (Math.Cos(dirAngleY * Math.PI / 180) * maxPoint) * (-1) + offsetX
                nodePonY = (Math.Sin(dirAngleY * Math.PI / 180) * maxPoint) + offsetY
                nodeNonX = (Math.Cos(dirAngleY * Math.PI / 180) * minPoint) * (-1) + offsetX
                nodeNonY = (Math.Sin(dirAngleY * Math.PI / 180) * minPoint) + offsetY
            End If
        Else
            nodePonX = (Math.Cos(dirAngleY * Math.PI / 180) * maxPoint + offsetX)
            nodePonY = (Math.Sin(dirAngleY * Math.PI / 180) * maxPoint + offsetY)
            nodeNonX = (Math.Cos(dirAngleY * Math.PI / 180) * minPoint + offsetX)
            nodeNonY = (Math.Sin(dirAngleY * Math.PI / 180) * minPoint + offsetY)
        End If

        DrawAxis(e, penPosX, penNegX, offsetX, offsetY, nodePonX, nodePonY, nodeNonX, nodeNonY)
        ' Both pens are released only after the second DrawAxis call has used them.
        penPosX.Dispose()
        penNegX.Dispose()

    End Sub


    ''' <summary>
    ''' Draws one axis across the panel: the line through the two given points is clipped to the
    ''' panel edges by CalcNode, split at the origin offset, and each part drawn with its own pen,
    ''' with an arrowhead at the outer tip of the part that uses the positive pen. penP starts as
    ''' the pen for the (startX, startY) end and penN for the other; nothing is drawn when CalcNode
    ''' does not return 0.
    ''' </summary>
    Private Sub DrawAxis(ByVal e As PaintEventArgs, ByVal penP As Pen, ByVal penN As Pen, ByVal offsetX As Double, ByVal offsetY As Double,
                         ByVal startX As Double, ByVal startY As Double, ByVal endX As Double, ByVal endY As Double)
        ' Arx/Ary receive the two arrowhead wing points from CalArrowNode; each wing is joined to
        ' the second point passed to it, so the first point sets the direction the arrow comes
        ' from.
        Dim Arx(1) As Double
        Dim Ary(1) As Double
        ' flag records a pen swap: 0 means penP, still the positive pen, covers the lower or right
        ' part; 1 means the positive pen now sits in penN and covers the upper or left part.
        ' Arrows are drawn only on the part holding the positive pen.
        Dim flag As Integer = 0

        Dim nodePX, nodePY, nodeNX, nodeNY As Double
        ' nodePX..nodeNY come back in CalcNode's edge order, not tied to the positive or negative
        ' end, which is why every branch below locates them against the origin.
        If CalcNode(startX, startY, endX, endY, nodePX, nodePY, nodeNX, nodeNY) = 0 Then
            Dim tmpPen As Pen

            ' Rounding to 6 decimals removes trigonometric residue such as cos 90° ≈ 6e-17 times
            ' the length, so an end meant to lie exactly on the origin line is not put on the
            ' wrong side of the >= comparisons.
            offsetX = Math.Round(offsetX, 6)
            offsetY = Math.Round(offsetY, 6)

            nodePX = Math.Round(nodePX, 6)
            nodePY = Math.Round(nodePY, 6)
            nodeNX = Math.Round(nodeNX, 6)
            nodeNY = Math.Round(nodeNY, 6)

            'Y軸
            If CInt(startX) = CInt(endX) Then
                ' A vertical line (same rounded X) is split by Y, with penP for y >= offsetY, the
                ' lower part. If the positive end is above the other (startY < endY) the pens
                ' swap. Example: Y axis at 90°, origin y 150, maxPoint 100 gives startY 250 below
                ' the other end, so no swap and the arrow goes at the bottom edge.
                If CInt(startY) < CInt(endY) Then
                    tmpPen = penP
                    penP = penN
                    penN = tmpPen
                    flag = 1
                End If

                ' Whole visible line lies at or below the origin: one stroke in penP, with the
                ' arrow when flag is 0.
                If nodePY >= offsetY And nodeNY >= offsetY Then
                    e.Graphics.DrawLine(penP, CSng(nodePX), CSng(nodePY), CSng(nodeNX), CSng(nodeNY))
                    If flag = 0 Then
                        ' The arrow tip is whichever clipped point is lower on screen, pointing
                        ' away from the other point.
                        If nodePY >= nodeNY Then
                            CalArrowNode(nodeNX, nodeNY, nodePX, nodePY, Arx(0), Ary(0), Arx(1), Ary(1))
                            e.Graphics.DrawLine(penP, CSng(nodePX), CSng(nodePY), CSng(Arx(0)), CSng(Ary(0)))
                            e.Graphics.DrawLine(penP, CSng(nodePX), CSng(nodePY), CSng(Arx(1)), CSng(Ary(1)))
                        Else
                            CalArrowNode(nodePX, nodePY, nodeNX, nodeNY, Arx(0), Ary(0), Arx(1), Ary(1))
                            e.Graphics.DrawLine(penP, CSng(nodeNX), CSng(nodeNY), CSng(Arx(0)), CSng(Ary(0)))
                            e.Graphics.DrawLine(penP, CSng(nodeNX), CSng(nodeNY), CSng(Arx(1)), CSng(Ary(1)))
                        End If

                    End If
                ElseIf nodePY < offsetY And nodeNY < offsetY Then
                    ' Whole visible line lies above the origin: one stroke in penN, with the arrow
                    ' at the upper point when the positive pen was swapped into penN.
                    e.Graphics.DrawLine(penN, CSng(nodePX), CSng(nodePY), CSng(nodeNX), CSng(nodeNY))
                    If flag = 1 Then
                        If nodePY >= nodeNY Then
                            CalArrowNode(nodePX, nodePY, nodeNX, nodeNY, Arx(0), Ary(0), Arx(1), Ary(1))
                            e.Graphics.DrawLine(penN, CSng(nodeNX), CSng(nodeNY), CSng(Arx(0)), CSng(Ary(0)))
                            e.Graphics.DrawLine(penN, CSng(nodeNX), CSng(nodeNY), CSng(Arx(1)), CSng(Ary(1)))
                        Else
                            CalArrowNode(nodeNX, nodeNY, nodePX, nodePY, Arx(0), Ary(0), Arx(1), Ary(1))
                            e.Graphics.DrawLine(penN, CSng(nodePX), CSng(nodePY), CSng(Arx(0)), CSng(Ary(0)))
                            e.Graphics.DrawLine(penN, CSng(nodePX), CSng(nodePY), CSng(Arx(1)), CSng(Ary(1)))
                        End If
                    End If
                ElseIf nodePY >= offsetY And nodeNY < offsetY Then '中心をまたぐ
                    ' The line crosses the origin with nodeP below it: the lower part runs nodeP
                    ' to origin in penP and the upper part origin to nodeN in penN, each arrowhead
                    ' aimed outward from the origin.
                    e.Graphics.DrawLine(penP, CSng(nodePX), CSng(nodePY), CSng(offsetX), CSng(offsetY))
                    If flag = 0 Then
                        CalArrowNode(offsetX, offsetY, nodePX, nodePY, Arx(0), Ary(0), Arx(1), Ary(1))
                        e.Graphics.DrawLine(penP, CSng(nodePX), CSng(nodePY), CSng(Arx(0)), CSng(Ary(0)))
                        e.Graphics.DrawLine(penP, CSng(nodePX), CSng(nodePY), CSng(Arx(1)), CSng(Ary(1)))
                    End If
                    e.Graphics.DrawLine(penN, CSng(offsetX), CSng(offsetY), CSng(nodeNX), CSng(nodeNY))
                    If flag = 1 Then
                        CalArrowNode(offsetX, offsetY, nodeNX, nodeNY, Arx(0), Ary(0), Arx(1), Ary(1))
                        e.Graphics.DrawLine(penN, CSng(nodeNX), CSng(nodeNY), CSng(Arx(0)), CSng(Ary(0)))
                        e.Graphics.DrawLine(penN, CSng(nodeNX), CSng(nodeNY), CSng(Arx(1)), CSng(Ary(1)))
                    End If
                Else
                    ' Remaining case: nodeP above the origin and nodeN at or below it, so the
                    ' roles of the two clipped points are exchanged.
                    e.Graphics.DrawLine(penP, CSng(nodeNX), CSng(nodeNY), CSng(offsetX), CSng(offsetY))
                    If flag = 0 Then
                        CalArrowNode(offsetX, offsetY, nodeNX, nodeNY, Arx(0), Ary(0), Arx(1), Ary(1))
                        e.Graphics.DrawLine(penP, CSng(nodeNX), CSng(nodeNY), CSng(Arx(0)), CSng(Ary(0)))
                        e.Graphics.DrawLine(penP, CSng(nodeNX), CSng(nodeNY), CSng(Arx(1)), CSng(Ary(1)))
                    End If
                    e.Graphics.DrawLine(penN, CSng(offsetX), CSng(offsetY), CSng(nodePX), CSng(nodePY))
                    If flag = 1 Then
                        CalArrowNode(offsetX, offsetY, nodePX, nodePY, Arx(0), Ary(0), Arx(1), Ary(1))
                        e.Graphics.DrawLine(penN, CSng(nodePX), CSng(nodePY), CSng(Arx(0)), CSng(Ary(0)))
                        e.Graphics.DrawLine(penN, CSng(nodePX), CSng(nodePY), CSng(Arx(1)), CSng(Ary(1)))
                    End If
                End If

            Else 'Y軸以外
                'X軸正方向がオレンジであることが前提
                If CInt(startX) < CInt(endX) Then
                    ' Non-vertical lines are split by X: penP covers x >= offsetX, the right part,
                    ' and the pens swap when the positive end lies left of the other end (startX <
                    ' endX).
                    tmpPen = penP
                    penP = penN
                    penN = tmpPen
                    flag = 1
                End If

                ' Whole visible line at or right of the origin; the arrow goes at the rightmost
                ' clipped point when flag is 0.
                If nodePX >= offsetX And nodeNX >= offsetX Then
                    e.Graphics.DrawLine(penP, CSng(nodePX), CSng(nodePY), CSng(nodeNX), CSng(nodeNY))
                    If flag = 0 Then
                        If nodePX >= nodeNX Then
                            CalArrowNode(nodeNX, nodeNY, nodePX, nodePY, Arx(0), Ary(0), Arx(1), Ary(1))
                            e.Graphics.DrawLine(penP, CSng(nodePX), CSng(nodePY), CSng(Arx(0)), CSng(Ary(0)))
                            e.Graphics.DrawLine(penP, CSng(nodePX), CSng(nodePY), CSng(Arx(1)), CSng(Ary(1)))
                        Else
                            CalArrowNode(nodePX, nodePY, nodeNX, nodeNY, Arx(0), Ary(0), Arx(1), Ary(1))
                            e.Graphics.DrawLine(penP, CSng(nodeNX), CSng(nodeNY), CSng(Arx(0)), CSng(Ary(0)))
                            e.Graphics.DrawLine(penP, CSng(nodeNX), CSng(nodeNY), CSng(Arx(1)), CSng(Ary(1)))
                        End If
                    End If
                ElseIf nodePX < offsetX And nodeNX < offsetX Then
                    ' Whole visible line left of the origin; the arrow goes at the leftmost
                    ' clipped point when flag is 1.
                    e.Graphics.DrawLine(penN, CSng(nodePX), CSng(nodePY), CSng(nodeNX), CSng(nodeNY))
                    If flag = 1 Then
                        If nodePX >= nodeNX Then
                            CalArrowNode(nodePX, nodePY, nodeNX, nodeNY, Arx(0), Ary(0), Arx(1), Ary(1))
                            e.Graphics.DrawLine(penN, CSng(nodeNX), CSng(nodeNY), CSng(Arx(0)), CSng(Ary(0)))
                            e.Graphics.DrawLine(penN, CSng(nodeNX), CSng(nodeNY), CSng(Arx(1)), CSng(Ary(1)))
                        Else
                            CalArrowNode(nodeNX, nodeNY, nodePX, nodePY, Arx(0), Ary(0), Arx(1), Ary(1))
                            e.Graphics.DrawLine(penN, CSng(nodePX), CSng(nodePY), CSng(Arx(0)), CSng(Ary(0)))
                            e.Graphics.DrawLine(penN, CSng(nodePX), CSng(nodePY), CSng(Arx(1)), CSng(Ary(1)))
                        End If

                    End If
                ElseIf nodePX >= offsetX And nodeNX < offsetX Then '中心をまたぐ
                    ' The line crosses the origin with nodeP on the right: split at the origin as
                    ' in the vertical case.
                    e.Graphics.DrawLine(penP, CSng(nodePX), CSng(nodePY), CSng(offsetX), CSng(offsetY))
                    If flag = 0 Then
                        CalArrowNode(offsetX, offsetY, nodePX, nodePY, Arx(0), Ary(0), Arx(1), Ary(1))
                        e.Graphics.DrawLine(penP, CSng(nodePX), CSng(nodePY), CSng(Arx(0)), CSng(Ary(0)))
                        e.Graphics.DrawLine(penP, CSng(nodePX), CSng(nodePY), CSng(Arx(1)), CSng(Ary(1)))
                    End If
                    e.Graphics.DrawLine(penN, CSng(offsetX), CSng(offsetY), CSng(nodeNX), CSng(nodeNY))
                    If flag = 1 Then
                        CalArrowNode(offsetX, offsetY, nodeNX, nodeNY, Arx(0), Ary(0), Arx(1), Ary(1))
                        e.Graphics.DrawLine(penN, CSng(nodeNX), CSng(nodeNY), CSng(Arx(0)), CSng(Ary(0)))
                        e.Graphics.DrawLine(penN, CSng(nodeNX), CSng(nodeNY), CSng(Arx(1)), CSng(Ary(1)))
                    End If
                Else
                    ' Remaining case: nodeP left of the origin and nodeN at or right of it.
                    e.Graphics.DrawLine(penP, CSng(nodeNX), CSng(nodeNY), CSng(offsetX), CSng(offsetY))
                    If flag = 0 Then
                        CalArrowNode(offsetX, offsetY, nodeNX, nodeNY, Arx(0), Ary(0), Arx(1), Ary(1))
                        e.Graphics.DrawLine(penP, CSng(nodeNX), CSng(nodeNY), CSng(Arx(0)), CSng(Ary(0)))
                        e.Graphics.DrawLine(penP, CSng(nodeNX), CSng(nodeNY), CSng(Arx(1)), CSng(Ary(1)))
                    End If
                    e.Graphics.DrawLine(penN, CSng(offsetX), CSng(offsetY), CSng(nodePX), CSng(nodePY))
                    If flag = 1 Then
                        CalArrowNode(offsetX, offsetY, nodePX, nodePY, Arx(0), Ary(0), Arx(1), Ary(1))
                        e.Graphics.DrawLine(penN, CSng(nodePX), CSng(nodePY), CSng(Arx(0)), CSng(Ary(0)))
                        e.Graphics.DrawLine(penN, CSng(nodePX), CSng(nodePY), CSng(Arx(1)), CSng(Ary(1)))
                    End If
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Extends the line through the two points to the edges of a rectangle sized by pnlMain's Width
    ''' and Height: top y = 0 and bottom y = Height give X(0), X(1); left x = 0 and right x = Width
    ''' give Y(2), Y(3). Crossings for which CheckPosition returns 0 are kept; with two of them they
    ''' go to the ByRef outputs and 0 is returned, otherwise -1 is returned and the outputs are left
    ''' unchanged.
    ''' </summary>
    Private Function CalcNode(ByVal startX As Double, ByVal startY As Double, ByVal endX As Double, ByVal endY As Double, _
                             ByRef nodeX1 As Double, ByRef nodeY1 As Double, ByRef nodeX2 As Double, ByRef nodeY2 As Double) As Integer
        Dim X(3) As Double
        Dim Y(3) As Double
        Dim cnt, n1, n2 As Integer
        n1 = -1
        n2 = -1
        cnt = -1

        ' Rounding keeps floating residue from changing the CInt parallel tests below.
        startX = Math.Round(startX, 6)
        startY = Math.Round(startY, 6)
        endX = Math.Round(endX, 6)
        endY = Math.Round(endY, 6)

        ' Each pair of crossings is computed only when the line is not parallel to those edges, so
        ' the divisions never see a zero difference. Example: start (100, 50), end (300, 250) on a
        ' 400 by 300 panel gives top (50, 0), bottom (350, 300), left (0, -50), right (400, 350).
        If CInt(startY) <> CInt(endY) Then
            X(0) = startX - startY * (startX - endX) / (startY - endY)
            Y(0) = 0

            X(1) = X(0) + pnlMain.Height * (startX - endX) / (startY - endY)
            Y(1) = pnlMain.Height
        End If
        If CInt(startX) <> CInt(endX) Then
            X(2) = 0
            Y(2) = startY - startX * (startY - endY) / (startX - endX)

            X(3) = pnlMain.Width
            Y(3) = Y(2) + pnlMain.Width * (startY - endY) / (startX - endX)
        End If

        ' A line judged horizontal uses only the left/right crossings and a vertical one only
        ' top/bottom; the slots not computed stay 0.
        If CInt(startY) = CInt(endY) Then '座標軸がX軸に平行
            If CheckPosition(X(2), Y(2)) = 0 And CheckPosition(X(3), Y(3)) = 0 Then
                n1 = 2
                n2 = 3
            End If

            'Y軸に平行
        ElseIf CInt(startX) = CInt(endX) Then
            If CheckPosition(X(0), Y(0)) = 0 And CheckPosition(X(1), Y(1)) = 0 Then
                n1 = 0
                n2 = 1
            End If
        Else
            ' General case: accepted crossings are scanned in index order; the first sets n1 and
            ' each later one overwrites n2. In the example above only top and bottom are accepted,
            ' so n1 = 0 and n2 = 1; with a single accepted point n2 stays -1.
            Dim c As Integer
            For c = 0 To 3
                If CheckPosition(X(c), Y(c)) = 0 Then
                    If n1 = -1 Then
                        n1 = c
                    Else
                        n2 = c
                    End If
                End If
            Next
        End If

        ' cnt stays -1 unless both indices were found.
        If n1 <> -1 And n2 <> -1 Then
            nodeX1 = X(n1)
            nodeY1 = Y(n1)
            nodeX2 = X(n2)
            nodeY2 = Y(n2)
            cnt = 0
        End If

        Return cnt

    End Function

    ''' <summary>
    ''' Draws the grid lines parallel to an axis within 45° of horizontal by stepping copies of a
    ''' base line up and down by valGrid pixels. The caller's 45° test keeps cos(angle) away from
    ''' zero, so Tan and the division by Cos stay finite.
    ''' </summary>
    Private Sub DrawGridX(ByVal sender As Object, ByVal e As PaintEventArgs, ByVal angle As Double)
        'マウスの移動量に対しプロット点が追随するよう座標軸の方向を求める。
        Dim r As Double
        Dim i As Double

        Dim valGrid As Double
        Dim kX As Double

        Dim baseOffsetX As Double
        Dim baseOffsetY As Double

        Dim ySu As Double
        If sender.Equals(Me.pnlMain) Then
            r = Me.pnlMain.Width / Me.valDispWidth.Value * setting.ratio

            ' On pnlMain the vertical step is gridInterval times r; the pnlZoom branch divides by
            ' cos(angle) instead, which makes the perpendicular spacing of the sloped lines equal
            ' gridInterval times r.
            valGrid = Math.Abs(setData.gridInterval * r)
            ' kX is how far below the panel's middle height the axis through the calibration
            ' origin crosses x = Width / 2: the origin sits at (-originX·r + W/2, -originY·r +
            ' H/2), and moving originX·r pixels right along slope tan(angle) adds originX·r·tan.
            kX = -setting.originY * r + setting.originX * r * Math.Tan(angle / 180 * Math.PI)
            baseOffsetX = Me.pnlMain.Width / 2
            ' kX is reduced by a whole number of steps so the base line stays near the panel
            ' centre while still belonging to the grid through the origin; CInt rounds to nearest,
            ' halves to even. Example: kX 130, valGrid 50 gives CInt(2.6) = 3, so baseOffsetY =
            ' 130 - 150 + H/2 = H/2 - 20.
            baseOffsetY = kX - CInt(kX / valGrid) * valGrid + Me.pnlMain.Height / 2
            ' Steps drawn on each side of the base line, e.g. height 300 and valGrid 40 gives 7.
            ySu = Math.Floor(Me.pnlMain.Height / valGrid)


        ElseIf sender.Equals(Me.pnlZoom) Then
            ' pnlZoom uses no setting.ratio and centres the base line on the panel, where
            ' DrawCalibData puts the origin for that panel.
            r = Me.pnlZoom.Width / Me.valDispWidth.Value
            valGrid = Math.Abs(setData.gridInterval / Math.Cos(angle / 180 * Math.PI) * r)
            baseOffsetX = Me.pnlZoom.Width / 2
            baseOffsetY = Me.pnlZoom.Height / 2
            ySu = Math.Floor(Me.pnlZoom.Height / valGrid)
        End If

        Dim nodePX As Double
        Dim nodePY As Double
        Dim nodeNX As Double
        Dim nodeNY As Double

        ' Base line ends lie at distances maxGrid and minGrid along the angle from (W/2,
        ' baseOffsetY).
        nodePX = (Math.Cos(angle * Math.PI / 180) * maxGrid + baseOffsetX)
        nodePY = (Math.Sin(angle * Math.PI / 180) * maxGrid + baseOffsetY)
        nodeNX = (Math.Cos(angle * Math.PI / 180) * minGrid + baseOffsetX)
        nodeNY = (Math.Sin(angle * Math.PI / 180) * minGrid + baseOffsetY)

        Dim Pen As New Pen(Color.FromArgb(setData.lineGrid.R, setData.lineGrid.G, setData.lineGrid.B))
        Pen.Width = setData.lineGrid.lineWidth
        Pen.DashStyle = setData.lineGrid.lineStyle

        ' Only the X ends are rounded here; the Y values feed the vertical stepping below.
        nodePX = Math.Round(nodePX, 6)
        nodeNX = Math.Round(nodeNX, 6)

        e.Graphics.DrawLine(Pen, CSng(nodeNX), CSng(nodeNY), CSng(nodePX), CSng(nodePY))

        ' bnPy/bnPx hold the maxGrid-end and minGrid-end Y of the last line drawn in the +
        ' direction, bnNy/bnNx those for the - direction; all start from the base line.
        Dim bnPy As Double = nodePY
        Dim bnNy As Double = nodePY
        Dim bnPx As Double = nodeNY
        Dim bnNx As Double = nodeNY

        ' A shifted line is drawn only when at least one of its ends falls on a different integer
        ' row than the previous line in that direction, which skips duplicate strokes when valGrid
        ' is under one pixel.
        For i = 1 To ySu
            If CInt(bnPy) <> CInt(nodePY + valGrid * i) Or CInt(bnPx) <> CInt(nodeNY + valGrid * i) Then
                bnPy = Math.Round(nodePY + valGrid * i, 6)
                bnPx = Math.Round(nodeNY + valGrid * i, 6)

                e.Graphics.DrawLine(Pen, CSng(nodeNX), CSng(bnPx), CSng(nodePX), CSng(bnPy))
            End If
            If CInt(bnNy) <> CInt(nodePY - valGrid * i) Or CInt(bnNx) <> CInt(nodeNY - valGrid * i) Then
                bnNy = Math.Round(nodePY - valGrid * i, 6)
                bnNx = Math.Round(nodeNY - valGrid * i, 6)

                e.Graphics.DrawLine(Pen, CSng(nodeNX), CSng(bnNx), CSng(nodePX), CSng(bnNy))
            End If
        Next
        Pen.Dispose()

    End Sub

    ''' <summary>
    ''' Counterpart of DrawGridX for axes steeper than 45°: the base line is placed near the
    ''' horizontal centre and copies are stepped sideways by valGrid. The caller's 45° test keeps
    ''' sin(angle), and so Tan, away from zero.
    ''' </summary>
    Private Sub DrawGridY(ByVal sender As Object, ByVal e As PaintEventArgs, ByVal angle As Double)
        'マウスの移動量に対しプロット点が追随するよう座標軸の方向を求める。
        Dim r As Double
        Dim i As Double

        Dim valGrid As Double
        Dim kY As Double

        Dim baseOffsetX As Double
        Dim baseOffsetY As Double

        Dim ySu As Double
        If sender.Equals(Me.pnlMain) Then
            r = Me.pnlMain.Width / Me.valDispWidth.Value * setting.ratio

            valGrid = Math.Abs(setData.gridInterval * r)
            ' kY is the horizontal distance from the panel centre to where the axis through the
            ' calibration origin crosses y = Height / 2: from the origin at (-originX·r + W/2,
            ' -originY·r + H/2), moving originY·r pixels down along the line shifts x by originY·r
            ' / tan(angle).
            kY = -setting.originX * r + setting.originY * r / Math.Tan(angle / 180 * Math.PI)
            ' Reduced by whole steps as in DrawGridX. Example: kY -70, valGrid 50 gives CInt(-1.4)
            ' = -1, so baseOffsetX = -70 + 50 + W/2 = W/2 - 20.
            baseOffsetX = kY - CInt(kY / valGrid) * valGrid + Me.pnlMain.Width / 2
            baseOffsetY = Me.pnlMain.Height / 2
            ' The step count is taken from the panel height here too, e.g. height 300 and valGrid
            ' 40 gives 7.
            ySu = Math.Floor(Me.pnlMain.Height / valGrid)

        ElseIf sender.Equals(Me.pnlZoom) Then
            r = Me.pnlZoom.Width / Me.valDispWidth.Value
            ' Dividing by sin(angle) turns the perpendicular spacing gridInterval times r into the
            ' horizontal step between the steep lines.
            valGrid = Math.Abs(setData.gridInterval / Math.Sin(angle / 180 * Math.PI) * r)
            baseOffsetX = Me.pnlZoom.Width / 2
            baseOffsetY = Me.pnlZoom.Height / 2
            ySu = Math.Floor(Me.pnlZoom.Height / valGrid)

        End If

        Dim nodePX As Double
        Dim nodePY As Double
        Dim nodeNX As Double
        Dim nodeNY As Double

        nodePX = (Math.Cos(angle * Math.PI / 180) * maxGrid + baseOffsetX)
        nodePY = (Math.Sin(angle * Math.PI / 180) * maxGrid + baseOffsetY)
        nodeNX = (Math.Cos(angle * Math.PI / 180) * minGrid + baseOffsetX)
        nodeNY = (Math.Sin(angle * Math.PI / 180) * minGrid + baseOffsetY)

        Dim Pen As New Pen(Color.FromArgb(setData.lineGrid.R, setData.lineGrid.G, setData.lineGrid.B))
        Pen.Width = setData.lineGrid.lineWidth
        Pen.DashStyle = setData.lineGrid.lineStyle

        ' Only the Y ends are rounded; the X values feed the sideways stepping below.
        nodePY = Math.Round(nodePY, 6)
        nodeNY = Math.Round(nodeNY, 6)

        e.Graphics.DrawLine(Pen, CSng(nodeNX), CSng(nodeNY), CSng(nodePX), CSng(nodePY))

        ' bnPx/bnNx hold the maxGrid-end X of the last line drawn in the + and - directions,
        ' bnPy/bnNy the minGrid-end X; a line is skipped when both ends would fall in the same
        ' integer columns as the previous one.
        Dim bnPx As Double = nodePX
        Dim bnNx As Double = nodePX
        Dim bnPy As Double = nodeNX
        Dim bnNy As Double = nodeNX


        For i = 1 To ySu
            If CInt(bnPx) <> CInt(nodePX + valGrid * i) Or CInt(bnPy) <> CInt(nodeNX + valGrid * i) Then
                bnPx = Math.Round(nodePX + valGrid * i, 6)
                bnPy = Math.Round(nodeNX + valGrid * i, 6)

                e.Graphics.DrawLine(Pen, CSng(bnPy), CSng(nodeNY), CSng(bnPx), CSng(nodePY))
            End If
            If CInt(bnNx) <> CInt(nodePX - valGrid * i) Or CInt(bnNy) <> CInt(nodeNX - valGrid * i) Then
                bnNx = Math.Round(nodePX - valGrid * i, 6)
                bnNy = Math.Round(nodeNX - valGrid * i, 6)

                e.Graphics.DrawLine(Pen, CSng(bnNy), CSng(nodeNY), CSng(bnNx), CSng(nodePY))
            End If
        Next
        ' The grid pen lives only for this call and is released after every step has been drawn.
        Pen.Dispose()

    End Sub

#End Region

End Class
