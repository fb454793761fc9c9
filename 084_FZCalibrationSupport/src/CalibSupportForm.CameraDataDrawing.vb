' Draws each calibration data set on the main and zoom panels and works out the numbers behind the
' drawing. CalcPosition is the shared path. It sends a camera pixel through the data's six
' calibration parameters, rotates it by rotAngle, may mirror it, and scales it to the panel being
' painted. DrawCameraData maps the four camera corners this way and draws the parallelogram, with
' arrowheads from CalArrowNode and edges clipped to pnlMain by DrawCameraLine. RefreshGraphAndZoom
' must run before DrawCross so the cross positions for specCalibPoint are current, and the two
' interval selectors update the distance label and repaint.
Option Strict Off

Imports System.Drawing.Drawing2D
Imports FZ_PanDAForm
Imports FZ_FormBase
Imports FZ_CustomControl

Partial Public Class CalibSupportForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

    '/////////////////////////////////////////////////////////////////////////////
    'Private用構造体定義
    '/////////////////////////////////////////////////////////////////////////////

    ''' <summary>
    ''' 計測座標データ(ローカル)
    ''' </summary>
    ''' <remarks></remarks>
    Public Structure CALIBPARA
        ''' <summary>
        ''' DispDataInterval draws its connecting line only when this is 1 for both data sets.
        ''' </summary>
        Dim dispFlag As Integer         '表示／非表示フラグ
        ''' <summary>
        ''' DrawCameraData uses camSizeX and camSizeY as the far corner of the camera rectangle it
        ''' maps, from (0,0) to (camSizeX, camSizeY).
        ''' </summary>
        Dim camSizeX As Integer         'カメラサイズ横
        Dim camSizeY As Integer         'カメラサイズ縦
        ''' <summary>
        ''' A value of -1 marks the data as not registered, so CalDataInterval shows 0.000000 and
        ''' DispDataInterval draws nothing.
        ''' </summary>
        Dim unitNo As Integer           '登録ユニット番号
        Dim dataNo As Integer           'データNo
        ''' <summary>
        ''' CalcPosition uses A to F as an affine map: X' = A·x + B·y + C and Y' = D·x + E·y + F.
        ''' Pixel (0,0) therefore lands at (C, F), which is the point CalDataInterval measures
        ''' between.
        ''' </summary>
        Dim calibParaA As Double        'キャリブレーションパラメータA（拡大率)   
        Dim calibParaB As Double        'キャリブレーションパラメータB（ｘ軸傾き）
        Dim calibParaC As Double        'キャリブレーションパラメータC（キャリブ後のｘ原点座標）
        Dim calibParaD As Double        'キャリブレーションパラメータD（ｙ軸傾き）
        Dim calibParaE As Double        'キャリブレーションパラメータE（拡大率)    
        Dim calibParaF As Double        'キャリブレーションパラメータF（キャリブ後のｙ原点座標）
        Dim scaleX As Double            '計測値X
        Dim scaleY As Double            '計測値Y
        Dim centerX As Double           '計測値X中心
        Dim centerY As Double           '計測値Y中心
        Dim angleX As Double            '計測値X軸角度
        Dim angleY As Double            '計測値Y軸角度
        Dim angleXY As Double           '計測値XY軸角度
    End Structure

    ''' <summary>
    ''' ・描画用設定構造体定義
    ''' </summary>
    ''' <remarks></remarks>
    Private Structure DISPLAYSETTING
        ''' <summary>
        ''' On the main panel, the measured point (originX, originY) is placed at the panel centre,
        ''' and ratio multiplies the pixels per measured unit.
        ''' </summary>
        Dim originX As Double     '座標原点X
        Dim originY As Double     '座標原点Y
        Dim ratio As Double       '画素当たり計測座標
    End Structure

    Public Enum EXCEPTION_RETURN
        FAILED = -1
        SUCCEESS = 0
    End Enum
    ''' <summary>
    ''' YES, NO and CANCEL carry the same numbers as the Windows dialog results IDYES, IDNO and
    ''' IDCANCEL.
    ''' </summary>
    Public Enum CONFIRM_RETURN
        CANCEL = 2
        YES = &H6
        NO = &H7
        ALLYES = &H5
    End Enum

#Region "メインイメージ描画"

    'メインイメージカメラ範囲（4点平行四辺形）
    '計測座標系に対し各データの矩形座標（カメラ範囲）を各座標系に変換し描画する
    Private Sub DrawCameraData(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs, ByVal dataNo As Integer)

        Dim  camsizeX, camSizeY As Integer

        camsizeX = para(dataNo).camSizeX
        camSizeY = para(dataNo).camSizeY


        Dim cameraPen As Pen                 'カメラ枠描画ペン
        Dim originSrcX(3) As Double           '座標変換後座標X
        Dim originSrcY(3) As Double           '座標変換後座標Y
        Dim arrowNodeX(3) As Double         '矢印 座標変換後座標X
        Dim arrowNodeY(3) As Double         '矢印 座標変換後座標Y

        ' One slot per corner, indexes 0 to 3.
        ReDim originSrcX(3), originSrcY(3), arrowNodeX(3), arrowNodeY(3)

        ' Corners go in the order (0,0), (w,0), (w,h), (0,h). Edge 0→1 is therefore the camera X
        ' axis and edge 3→0 the Y axis, and the drawing below relies on this numbering.
        CalcPosition(sender, dataNo, 0, 0, originSrcX(0), originSrcY(0))
        CalcPosition(sender, dataNo, camsizeX, 0, originSrcX(1), originSrcY(1))
        '計測座標系カメラ範囲座標系再計算
        CalcPosition(sender, dataNo, camsizeX, camSizeY, originSrcX(2), originSrcY(2))
        CalcPosition(sender, dataNo, 0, camSizeY, originSrcX(3), originSrcY(3))

        '矢印ノードＸＹ座標一覧
        CalArrowNode(originSrcX(0), originSrcY(0), originSrcX(1), originSrcY(1), arrowNodeX(0), arrowNodeY(0), arrowNodeX(1), arrowNodeY(1))
        ' The X-axis arrowhead sits at corner 1, the tip of 0→1, and the Y-axis arrowhead at
        ' corner 3, the tip of 0→3. They fill node slots 0–1 and 2–3.
        CalArrowNode(originSrcX(0), originSrcY(0), originSrcX(3), originSrcY(3), arrowNodeX(2), arrowNodeY(2), arrowNodeX(3), arrowNodeY(3))

        ' One pen is reused for every stroke. It starts with the lineCameraX colour and width,
        ' then becomes 1-pixel solid black for the far edges 1→2 and 2→3, then takes lineCameraY
        ' for the Y axis, so the draw calls must stay in this order.
        cameraPen = New Pen(Color.FromArgb(setData.lineCameraX.R, setData.lineCameraX.G, setData.lineCameraX.B), setData.lineCameraX.lineWidth)

        ' lineStyle is read as a GDI+ DashStyle number, where for example 0 is Solid and 1 is
        ' Dash.
        cameraPen.DashStyle = CType(setData.lineCameraX.lineStyle, Drawing2D.DashStyle)

        'データ番号描画
        DrawAxisText(e, dataNo, originSrcX(0) - 0, originSrcY(0) - 0)
        'カメラＸ軸　矢印描画
        e.Graphics.DrawLine(cameraPen, CSng(originSrcX(1)), CSng(originSrcY(1)), CSng(arrowNodeX(0)), CSng(arrowNodeY(0)))
        ' The two arrowhead strokes are drawn directly, without the panel clipping that
        ' DrawCameraLine applies to the edges.
        e.Graphics.DrawLine(cameraPen, CSng(originSrcX(1)), CSng(originSrcY(1)), CSng(arrowNodeX(1)), CSng(arrowNodeY(1)))

        'カメラ蛇行線（計測原点－拡大率算出時にいったところ
        DrawCameraLine(e, cameraPen, originSrcX(0), originSrcY(0), originSrcX(1), originSrcY(1))

        cameraPen.Width = 1
        cameraPen.Color = Color.Black
        cameraPen.DashStyle = DashStyle.Solid

        'カメラ範囲　枠描画
        DrawCameraLine(e, cameraPen, originSrcX(1), originSrcY(1), originSrcX(2), originSrcY(2))

        DrawCameraLine(e, cameraPen, originSrcX(2), originSrcY(2), originSrcX(3), originSrcY(3))

        cameraPen.Width = setData.lineCameraY.lineWidth
        cameraPen.Color = Color.FromArgb(setData.lineCameraY.R, setData.lineCameraY.G, setData.lineCameraY.B)

        cameraPen.DashStyle = CType(setData.lineCameraY.lineStyle, Drawing2D.DashStyle)

        'カメラＹ軸　矢印描画
        e.Graphics.DrawLine(cameraPen, CSng(originSrcX(3)), CSng(originSrcY(3)), CSng(arrowNodeX(2)), CSng(arrowNodeY(2)))
        e.Graphics.DrawLine(cameraPen, CSng(originSrcX(3)), CSng(originSrcY(3)), CSng(arrowNodeX(3)), CSng(arrowNodeY(3)))

        'カメラ蛇行線（計測原点－拡大率算出時にいったところ
        DrawCameraLine(e, cameraPen, originSrcX(3), originSrcY(3), originSrcX(0), originSrcY(0))
        cameraPen.Dispose()


    End Sub

    'カメラ範囲内にあるかないかを判定して線を描画する
    Private Sub DrawCameraLine(ByVal e As PaintEventArgs, _
                              ByVal pen As Pen, _
                              ByVal startX As Double, ByVal startY As Double, _
                              ByVal endX As Double, ByVal endY As Double)

        ' Draws only the part of the segment inside pnlMain. CheckPosition rates each end as
        ' inside (0) or outside (-1), and CalcNode supplies the candidate points outLeft and
        ' outRight that serve as clipped ends.
        Dim checkStart As Integer
        Dim checkEnd As Integer
        checkStart = CheckPosition(startX, startY)
        checkEnd = CheckPosition(endX, endY)

        Dim outLeftX, outRightX As Double
        Dim outLeftY, outRightY As Double

        ' A -1 from CalcNode leaves before any branch, so not even a segment lying wholly inside
        ' is drawn.
        If CalcNode(startX, startY, endX, endY, outLeftX, outLeftY, outRightX, outRightY) = -1 Then
            Exit Sub
        End If

        ' Rounding to six decimals keeps floating-point noise from the transforms from deciding
        ' the strict between-tests below.
        startX = Math.Round(startX, 6)
        startY = Math.Round(startY, 6)
        endX = Math.Round(endX, 6)
        endY = Math.Round(endY, 6)
        outLeftX = Math.Round(outLeftX, 6)
        outLeftY = Math.Round(outLeftY, 6)
        outRightX = Math.Round(outRightX, 6)
        outRightY = Math.Round(outRightY, 6)

        ' CheckPosition returns only 0 or -1, so the final Else is the case with both ends
        ' outside.
        If checkStart = 0 And checkEnd = 0 Then
            'すべて範囲内の場合感覚線を描画
            e.Graphics.DrawLine(pen, CSng(startX), CSng(startY), CSng(endX), CSng(endY))
        ElseIf checkStart = -1 And checkEnd = 0 Then
            ' If the X ends round to the same integer, the segment is treated as vertical and the
            ' candidates are tested on Y, because X cannot order them. For example, 10.4 and 10.2
            ' both give 10 under CInt.
            If CInt(startX) = CInt(endX) Then
                ' The candidate used is one lying strictly between start and end, with outLeft
                ' tried first; it is joined to the inside end. If neither candidate lies strictly
                ' between, nothing is drawn.
                If (startY < outLeftY And outLeftY < endY) Or (startY > outLeftY And outLeftY > endY) Then
                    e.Graphics.DrawLine(pen, CSng(outLeftX), CSng(outLeftY), CSng(endX), CSng(endY))
                ElseIf (startY < outRightY And outRightY < endY) Or (startY > outRightY And outRightY > endY) Then
                    e.Graphics.DrawLine(pen, CSng(outRightX), CSng(outRightY), CSng(endX), CSng(endY))
                End If
            Else
                If (startX < outLeftX And outLeftX < endX) Or (startX > outLeftX And outLeftX > endX) Then
                    e.Graphics.DrawLine(pen, CSng(outLeftX), CSng(outLeftY), CSng(endX), CSng(endY))
                ElseIf (startX < outRightX And outRightX < endX) Or (startX > outRightX And outRightX > endX) Then
                    e.Graphics.DrawLine(pen, CSng(outRightX), CSng(outRightY), CSng(endX), CSng(endY))
                End If
            End If
        ElseIf checkStart = 0 And checkEnd = -1 Then
            ' Mirror of the case above: start is the inside end, so the chosen candidate is joined
            ' to start.
            If CInt(startX) = CInt(endX) Then
                If (startY < outLeftY And outLeftY < endY) Or (startY > outLeftY And outLeftY > endY) Then
                    e.Graphics.DrawLine(pen, CSng(outLeftX), CSng(outLeftY), CSng(startX), CSng(startY))
                ElseIf (startY < outRightY And outRightY < endY) Or (startY > outRightY And outRightY > endY) Then
                    e.Graphics.DrawLine(pen, CSng(outRightX), CSng(outRightY), CSng(startX), CSng(startY))
                End If
            Else
                If (startX < outLeftX And outLeftX < endX) Or (startX > outLeftX And outLeftX > endX) Then
                    e.Graphics.DrawLine(pen, CSng(outLeftX), CSng(outLeftY), CSng(startX), CSng(startY))
                ElseIf (startX < outRightX And outRightX < endX) Or (startX > outRightX And outRightX > endX) Then
                    e.Graphics.DrawLine(pen, CSng(outRightX), CSng(outRightY), CSng(startX), CSng(startY))
                End If
            End If
        Else
            '１つ以上のｎがoutPointの場合計算を行う
            If CInt(startX) = CInt(endX) Then
                ' With both ends outside, the span outLeft→outRight is drawn only when outLeft
                ' lies strictly between the ends; outRight is not tested.
                If (startY < outLeftY And outLeftY < endY) Or (startY > outLeftY And outLeftY > endY) Then
                    e.Graphics.DrawLine(pen, CSng(outLeftX), CSng(outLeftY), CSng(outRightX), CSng(outRightY))
                End If
            Else
                If (startX < outLeftX And outLeftX < endX) Or (startX > outLeftX And outLeftX > endX) Then
                    e.Graphics.DrawLine(pen, CSng(outLeftX), CSng(outLeftY), CSng(outRightX), CSng(outRightY))
                End If
            End If

        End If


    End Sub

    'カメラ範囲内にあるかないかを判定
    Private Function CheckPosition(ByVal posX As Double, ByVal posY As Double) As Integer

        ' After rounding, the bounds are inclusive, so x = pnlMain.Width or y = pnlMain.Height
        ' still counts as inside. Only pnlMain's size is consulted.
        posX = Math.Round(posX, 6)
        posY = Math.Round(posY, 6)

        If posX >= 0 And posX <= pnlMain.Width And posY >= 0 And posY <= pnlMain.Height Then
            Return 0
        Else
            Return -1
        End If

    End Function


#End Region


#Region "座標変換"

    '座標軸調整変換
    Private Sub CalcPosition(ByVal sender As Object, ByVal dataNo As Integer, ByVal srcX As Double, ByVal srcY As Double, _
                                    ByRef destX As Double, ByRef destY As Double)

        ' Maps camera pixel (srcX, srcY) of data dataNo to panel pixels. The affine calibration
        ' gives measured coordinates, and these are turned by rotAngle degrees with the standard
        ' cos/sin rotation matrix.
        Dim dispRelateX As Double
        Dim tgtX As Double = srcX * para(dataNo).calibParaA + srcY * para(dataNo).calibParaB + para(dataNo).calibParaC
        Dim tgtY As Double = srcX * para(dataNo).calibParaD + srcY * para(dataNo).calibParaE + para(dataNo).calibParaF
        Dim destX2 As Double = tgtX * Math.Cos(rotAngle / 180 * Math.PI) - tgtY * Math.Sin(rotAngle / 180 * Math.PI)
        Dim destY2 As Double = tgtX * Math.Sin(rotAngle / 180 * Math.PI) + tgtY * Math.Cos(rotAngle / 180 * Math.PI)

        ' With rotPolar = 1, one axis is mirrored: Y when direction is 0 or 2, X otherwise.
        ' AntiCalAxisAjust applies the same rule after rotating, and CalAxisAjust applies it
        ' before undoing the rotation.
        If setData.rotPolar = 1 Then
            If setData.direction = 0 Or setData.direction = 2 Then
                destY2 = destY2 * -1
            Else
                destX2 = destX2 * -1
            End If
        End If
        ' For any sender other than pnlMain or pnlZoom, destX and destY keep the values passed in.
        If sender.Equals(pnlMain) Then
            ' The main panel uses pnlMain.Width / valDispWidth.Value × ratio pixels per unit on
            ' both axes, with (originX, originY) at the centre. Example: width 400, height 300,
            ' valDispWidth 100 and ratio 1 give 4 px per unit, so measured (10, 5) with origin (0,
            ' 0) lands at (240, 170).
            dispRelateX = pnlMain.Width / valDispWidth.Value * setting.ratio
            destX = destX2 * dispRelateX - setting.originX * dispRelateX + pnlMain.Width / 2
            destY = destY2 * dispRelateX - setting.originY * dispRelateX + pnlMain.Height / 2
        ElseIf sender.Equals(pnlZoom) Then
            ' The zoom panel uses pnlZoom.Width / valDispWidth.Value without ratio, and measured
            ' (0,0) sits at the panel centre; setting.originX/Y is not used here.
            dispRelateX = pnlZoom.Width / valDispWidth.Value
            destX = destX2 * dispRelateX + pnlZoom.Width / 2
            destY = destY2 * dispRelateX + pnlZoom.Height / 2
        End If
    End Sub

    '検査用枠描画
    Private Sub DrawFrame(ByVal e As PaintEventArgs)

        ' Draws a red rectangle whose size is pnlZoom's dimensions divided by ratio, centred on
        ' setting.originX/Y scaled by the zoom factor and shifted by half the zoom panel.
        Dim dispRelateX As Double
        dispRelateX = pnlZoom.Width / valDispWidth.Value
        ' Assigning the Double result to Integer rounds it implicitly under Option Strict Off,
        ' with .5 going to even.
        Dim centerX As Integer = setting.originX * dispRelateX + pnlZoom.Width / 2
        Dim centerY As Integer = setting.originY * dispRelateX + pnlZoom.Height / 2

        Dim framePen As Pen                 'カメラ枠描画ペン
        Dim startX As Double
        Dim startY As Double
        ' Example: a 200×200 zoom panel, valDispWidth 50, origin (5, 0) and ratio 2 give scale 4,
        ' centre (120, 100), top-left (70, 50) and size 99×99. The −1 is there because
        ' DrawRectangle outlines width+1 pixels.
        startX = centerX - pnlZoom.Width / 2 / setting.ratio
        startY = centerY - pnlZoom.Height / 2 / setting.ratio
        framePen = New Pen(Color.Red)

        e.Graphics.DrawRectangle(framePen, CSng(startX), CSng(startY), CSng(pnlZoom.Width / setting.ratio - 1), _
                                CSng(pnlZoom.Height / setting.ratio - 1))
        framePen.Dispose()

    End Sub

#End Region

#Region "データ書き込み"

    'データ書き込み
    '計測座標系に対し各データの矩形座標（カメラ範囲）を各座標系に変換し描画する
    Private Sub DrawAxisText(ByVal e As PaintEventArgs, ByVal dataNo As Integer, ByVal destX As Single, ByVal destY As Single)

        Dim font As New Font("ＭＳ ゴシック", 10, FontStyle.Regular)	'実行フォント
        Dim strBrush As New SolidBrush(Color.Black)

        e.Graphics.DrawString(dataNo.ToString(), font, strBrush, destX, destY)
        font.Dispose()
        strBrush.Dispose()

    End Sub

    '計測座標　矢印ノードを計算
    Private Sub CalArrowNode(ByVal startX As Double, ByVal startY As Double, ByVal endX As Double, _
                             ByVal endY As Double, ByRef node1X As Double, ByRef node1Y As Double, _
                             ByRef node2X As Double, ByRef node2Y As Double)


        'start～endの長さを１ termという単位にして計算を行う（1 term = 20 pixel)

        startX = Math.Round(startX, 6)
        ' Returns the two wing points of an arrowhead at end. Each wing lies 20 px from end
        ' (14.142 in the exact ±45° cases), at 45° on either side of the line pointing back toward
        ' start. The ends are rounded first so the vertical, horizontal and ±45° equality tests
        ' are not defeated by noise.
        endX = Math.Round(endX, 6)
        startY = Math.Round(startY, 6)
        endY = Math.Round(endY, 6)

        ' The vertical case comes first because the Atan below would divide by zero. Its wings sit
        ' 20·sin45° ≈ 14.142 px to each side: below end when the arrow points up (startY > endY),
        ' above it otherwise.
        If startX = endX Then
            If startY > endY Then
                'point1終点　point2 始点
                '180度
                'startY-endY >= 0
                '上向き矢印の時
                '終点が－Y軸平行の時
                node1X = endX - 20 * Math.Sin(45 / 180 * Math.PI)
                node2X = endX + 20 * Math.Sin(45 / 180 * Math.PI)
                node1Y = endY + 20 * Math.Cos(45 / 180 * Math.PI)
                node2Y = endY + 20 * Math.Cos(45 / 180 * Math.PI)
            Else
                '終点が+Y軸平行の時
                node1X = endX - 20 * Math.Sin(45 / 180 * Math.PI)
                node2X = endX + 20 * Math.Sin(45 / 180 * Math.PI)
                node1Y = endY - 20 * Math.Cos(45 / 180 * Math.PI)
                node2Y = endY - 20 * Math.Cos(45 / 180 * Math.PI)
            End If
            Exit Sub
        End If

        ' degreeX is the slope angle, always within −90..90 because Atan takes dy/dx. The
        ' direction of travel is recovered by the startX < endX test that follows.
        Dim degreeX As Double = Math.Round((Math.Atan((endY - startY) / (endX - startX))) * (180 / Math.PI), 6)

        ' For a horizontal line, the wings sit 14.142 px behind end and 14.142 px above and below
        ' it.
        If degreeX = 0 Then
            'X座標が平行
            If startX < endX Then
                node1Y = endY - 20 * Math.Sin(45 / 180 * Math.PI)
                node2Y = endY + 20 * Math.Sin(45 / 180 * Math.PI)
                node1X = endX - 20 * Math.Cos(45 / 180 * Math.PI)
                node2X = endX - 20 * Math.Cos(45 / 180 * Math.PI)
            Else
                node1Y = endY - 20 * Math.Sin(45 / 180 * Math.PI)
                node2Y = endY + 20 * Math.Sin(45 / 180 * Math.PI)
                node1X = endX + 20 * Math.Cos(45 / 180 * Math.PI)
                node2X = endX + 20 * Math.Cos(45 / 180 * Math.PI)
            End If
        ElseIf startX < endX Then

            'point1終点　point2 始点
            '第1象限
            If degreeX > 0 And degreeX < 45 Then
                ' Example: heading right at degreeX 30, node1 ≈ end + (−5.18, −19.32) and node2 ≈
                ' end + (−19.32, 5.18). These are the back direction 210° rotated by ±45°.
                node1X = endX - 20 * Math.Sin((45 - degreeX) * Math.PI / 180)
                node1Y = endY - 20 * Math.Cos((45 - degreeX) * Math.PI / 180)
                node2X = endX - 20 * Math.Cos((45 - degreeX) * Math.PI / 180)
                node2Y = endY + 20 * Math.Sin((45 - degreeX) * Math.PI / 180)
            ElseIf degreeX > 45 And degreeX < 90 Then

                '第2象限
                node1X = endX + 20 * Math.Sin((degreeX - 45) * Math.PI / 180)
                node1Y = endY - 20 * Math.Cos((degreeX - 45) * Math.PI / 180)
                node2X = endX - 20 * Math.Cos((degreeX - 45) * Math.PI / 180)
                node2Y = endY - 20 * Math.Sin((degreeX - 45) * Math.PI / 180)
            ElseIf degreeX = 45 Then
                ' At exactly 45°, one wing lies straight above end and the other straight to its
                ' left.
                node1X = endX
                node1Y = endY - 20 * Math.Cos(45 / 180 * Math.PI)
                node2X = endX - 20 * Math.Sin(45 / 180 * Math.PI)
                node2Y = endY
            ElseIf degreeX > -45 And degreeX < 0 Then
                '第4象限
                node1X = endX - 20 * Math.Cos((degreeX + 45) * Math.PI / 180)
                node1Y = endY - 20 * Math.Sin((degreeX + 45) * Math.PI / 180)
                node2X = endX - 20 * Math.Sin((degreeX + 45) * Math.PI / 180)
                node2Y = endY + 20 * Math.Cos((degreeX + 45) * Math.PI / 180)
            ElseIf degreeX = -45 Then
                node1X = endX
                node1Y = endY + 20 * Math.Cos(45 / 180 * Math.PI)
                node2X = endX - 20 * Math.Sin(45 / 180 * Math.PI)
                node2Y = endY
            ElseIf degreeX > -90 And degreeX < -45 Then
                '第3象限
                node1X = endX - 20 * Math.Cos(-((degreeX + 45) * Math.PI / 180))
                node1Y = endY + 20 * Math.Sin(-((degreeX + 45) * Math.PI / 180))
                node2X = endX + 20 * Math.Sin(-((degreeX + 45) * Math.PI / 180))
                node2Y = endY + 20 * Math.Cos(-((degreeX + 45) * Math.PI / 180))
            End If
        Else

            'point1終点　point2 始点
            '第1象限
            If degreeX > 0 And degreeX < 45 Then

                ' Heading left (dx < 0) uses the same angle ranges, with the wings thrown toward
                ' +X because the back direction now points that way.
                node1X = endX + 20 * Math.Cos((45 - degreeX) * Math.PI / 180)
                node1Y = endY - 20 * Math.Sin((45 - degreeX) * Math.PI / 180)
                node2X = endX + 20 * Math.Sin((45 - degreeX) * Math.PI / 180)
                node2Y = endY + 20 * Math.Cos((45 - degreeX) * Math.PI / 180)
            ElseIf degreeX > 45 And degreeX < 90 Then
                '第2象限
                node1X = endX + 20 * Math.Cos((degreeX - 45) * Math.PI / 180)
                node1Y = endY + 20 * Math.Sin((degreeX - 45) * Math.PI / 180)
                node2X = endX - 20 * Math.Sin((degreeX - 45) * Math.PI / 180)
                node2Y = endY + 20 * Math.Cos((degreeX - 45) * Math.PI / 180)
            ElseIf degreeX = 45 Then
                node1X = endX + 20 * Math.Cos(45 / 180 * Math.PI)
                node1Y = endY
                node2X = endX
                node2Y = endY + 20 * Math.Sin(45 / 180 * Math.PI)
            ElseIf degreeX > -45 And degreeX < 0 Then
                '第4象限
                node1X = endX + 20 * Math.Sin((degreeX + 45) * Math.PI / 180)
                node1Y = endY - 20 * Math.Cos((degreeX + 45) * Math.PI / 180)
                node2X = endX + 20 * Math.Cos((degreeX + 45) * Math.PI / 180)
                node2Y = endY + 20 * Math.Sin((degreeX + 45) * Math.PI / 180)
            ElseIf degreeX = -45 Then
                node1X = endX
                node1Y = endY - 20 * Math.Cos(45 / 180 * Math.PI)
                node2X = endX + 20 * Math.Sin(45 / 180 * Math.PI)
                node2Y = endY
            ElseIf degreeX > -90 And degreeX < -45 Then
                '第3象限
                node1X = endX - 20 * Math.Sin(-((degreeX + 45) * Math.PI / 180))
                node1Y = endY - 20 * Math.Cos(-((degreeX + 45) * Math.PI / 180))
                node2X = endX + 20 * Math.Cos(-((degreeX + 45) * Math.PI / 180))
                node2Y = endY - 20 * Math.Sin(-((degreeX + 45) * Math.PI / 180))
            End If

        End If

    End Sub

#End Region

#Region "任意点、最優先、基準点"

    Private Sub DrawCross(ByVal sender As Object, ByVal e As PaintEventArgs)

        ' Draws a green 2-px cross at the positions RefreshGraphAndZoom last stored. Its arms are
        ' 10 px on the main panel and 5 px on the zoom panel; any other sender draws nothing.
        Dim crossPen As Pen                 '十字描画ペン
        Dim srcCrossX(3) As Double           '座標変換後座標X
        Dim srcCrossY(3) As Double           '座標変換後座標X
        crossPen = New Pen(Color.Green, 2)
        ReDim srcCrossX(3), srcCrossY(3)

        If sender.Equals(pnlMain) Then
            '座標変換
            srcCrossX(0) = specGraphPointX
            srcCrossY(0) = specGraphPointY + 10
            srcCrossX(1) = specGraphPointX
            srcCrossY(1) = specGraphPointY - 10
            '座標変換
            srcCrossX(2) = specGraphPointX - 10
            srcCrossY(2) = specGraphPointY
            srcCrossX(3) = specGraphPointX + 10
            srcCrossY(3) = specGraphPointY

            '任意点　十字描画
            e.Graphics.DrawLine(crossPen, CSng(srcCrossX(0)), CSng(srcCrossY(0)), CSng(srcCrossX(1)), CSng(srcCrossY(1)))
            e.Graphics.DrawLine(crossPen, CSng(srcCrossX(2)), CSng(srcCrossY(2)), CSng(srcCrossX(3)), CSng(srcCrossY(3)))
        ElseIf sender.Equals(pnlZoom) Then

            '座標変換
            srcCrossX(0) = specZoomGraphPointX
            srcCrossY(0) = specZoomGraphPointY + 5
            srcCrossX(1) = specZoomGraphPointX
            srcCrossY(1) = specZoomGraphPointY - 5
            '座標変換
            srcCrossX(2) = specZoomGraphPointX - 5
            srcCrossY(2) = specZoomGraphPointY
            srcCrossX(3) = specZoomGraphPointX + 5
            srcCrossY(3) = specZoomGraphPointY

            '任意点　十字描画
            e.Graphics.DrawLine(crossPen, CSng(srcCrossX(0)), CSng(srcCrossY(0)), CSng(srcCrossX(1)), CSng(srcCrossY(1)))
            e.Graphics.DrawLine(crossPen, CSng(srcCrossX(2)), CSng(srcCrossY(2)), CSng(srcCrossX(3)), CSng(srcCrossY(3)))
        End If
        crossPen.Dispose()

    End Sub

#End Region

#Region "任意点、最優先、基準点取得・計測座標算出処理"
    'イメージ座標変換
    Private Sub CalAxisAjust(ByVal node1X As Double, ByVal node1Y As Double, _
                                    ByRef node2X As Double, ByRef node2Y As Double)

        '原点変換の場合
        If setData.rotPolar = 1 Then
            '極変換
            If setData.direction = 0 Or setData.direction = 2 Then
                'Y軸対象
                node1Y = node1Y * -1
            Else
                'X軸対象
                node1X = node1X * -1
            End If

        End If

        'URが0の時、左下、右上が180度回転させる

        Dim signAngleX As Double
        ' Undoes CalcPosition's rotate-then-mirror step. The mirror comes first, since it is its
        ' own inverse, and then the point is rotated by −rotAngle in quarter turns. For example,
        ' at 90 the point (x, y) becomes (y, −x).
        Dim signAngleY As Double

        If setData.baseAxis = 0 Or setData.baseAxis = 1 Then
            signAngleX = 0
            signAngleY = 90
            signAngleX = signAngleX + rotAngle
            signAngleY = signAngleY + rotAngle
        Else
            signAngleX = -90
            signAngleY = 0
            signAngleX = signAngleX + rotAngle + 90
            signAngleY = signAngleY + rotAngle + 90
        End If

        ' After these two lines, both angles equal rotAngle Mod 360 in either branch. Mod keeps
        ' the dividend's sign, so −90 stays −90. Only 0, 90, 180 and 270 match a case, and any
        ' other angle leaves node2X and node2Y unchanged.
        signAngleX = signAngleX Mod 360
        signAngleY = (signAngleY - 90) Mod 360
        Select Case signAngleX
            Case 0
                node2X = node1X
            Case 90
                node2X = node1Y
            Case 180
                node2X = -node1X
            Case 270
                node2X = -node1Y
        End Select
        Select Case signAngleY
            Case 0
                node2Y = node1Y
            Case 90
                node2Y = -node1X
            Case 180
                node2Y = -node1Y
            Case 270
                node2Y = node1X
        End Select

    End Sub

    '符号を考慮した角度計算
    Private Sub AntiCalAxisAjust(ByVal node1X As Double, ByVal node1Y As Double, _
                                        ByRef node2X As Double, ByRef node2Y As Double)

        'URが0の時、左下、右上が180度回転させる

        Dim signAngleX As Double
        ' Applies CalcPosition's rotation and mirror for quarter-turn angles: first the rotation
        ' by rotAngle, where at 90 the point (x, y) becomes (−y, x), then the rotPolar mirror.
        Dim signAngleY As Double

        If setData.baseAxis = 0 Or setData.baseAxis = 1 Then
            signAngleX = 0
            signAngleY = 90
            signAngleX = signAngleX + rotAngle
            signAngleY = signAngleY + rotAngle
        Else
            signAngleX = -90
            signAngleY = 0
            signAngleX = signAngleX + rotAngle + 90
            signAngleY = signAngleY + rotAngle + 90
        End If

        signAngleX = signAngleX Mod 360
        signAngleY = (signAngleY - 90) Mod 360
        ' Each Select writes X or Y depending on the angle, so both outputs are set only for a
        ' quarter turn. The Mod and sign rules are the same as in CalAxisAjust.
        Select Case signAngleX
            Case 0
                node2X = node1X
            Case 90
                node2Y = node1X
            Case 180
                node2X = -node1X
            Case 270
                node2Y = -node1X
        End Select
        Select Case signAngleY
            Case 0
                node2Y = node1Y
            Case 90
                node2X = -node1Y
            Case 180
                node2Y = -node1Y
            Case 270
                node2X = node1Y
        End Select

        '原点変換の場合
        If setData.rotPolar = 1 Then
            '極変換
            If setData.direction = 0 Or setData.direction = 2 Then
                'Y軸対象
                node2Y = node2Y * -1
            Else
                'X軸対象
                node2X = node2X * -1
            End If
        End If

    End Sub

    '任意点、最優先点、グラフ描画中央点を計算
    Private Sub RefreshGraphAndZoom()

        ' Converts specCalibPoint into pixels, specGraphPoint for the main panel and
        ' specZoomGraphPoint for the zoom panel, and DrawCross reads them. They change only when
        ' this runs, so it must follow any change to the point, rotation, origin, ratio or
        ' valDispWidth.
        Dim srcSpecX As Double
        Dim srcSpecY As Double
        Dim originX As Double
        Dim originY As Double
        Dim pnlCenterX As Double
        Dim pnlCenterY As Double

        '計算対象座標を座標変換を行っていない値に置き換える
        AntiCalAxisAjust(specCalibPointX, specCalibPointY, srcSpecX, srcSpecY)

        '原点座標を描画を考慮した値へ置き換える
        originX = -setting.originX * pnlMain.Width / valDispWidth.Value * setting.ratio + pnlMain.Width / 2
        ' These lines repeat CalcPosition's main-panel mapping with an identity calibration, using
        ' pnlMain.Width for both axes. With the example values given there, point (10, 5) gives
        ' (240, 170).
        originY = -setting.originY * pnlMain.Width / valDispWidth.Value * setting.ratio + pnlMain.Height / 2

        '描画を考慮した座標を描画計算
        specGraphPointX = srcSpecX * pnlMain.Width / valDispWidth.Value * setting.ratio + originX
        specGraphPointY = srcSpecY * pnlMain.Width / valDispWidth.Value * setting.ratio + originY

        '各パネルの中央座標を保持
        pnlCenterX = pnlZoom.Width / 2
        pnlCenterY = pnlZoom.Height / 2
        ' Matches CalcPosition's zoom branch: zoom scale, measured origin at the centre, and
        ' neither ratio nor the origin setting.
        specZoomGraphPointX = srcSpecX * pnlZoom.Width / valDispWidth.Value + pnlCenterX
        specZoomGraphPointY = srcSpecY * pnlZoom.Width / valDispWidth.Value + pnlCenterY

    End Sub


#End Region

#Region "データ間距離算出書き込み"
    '２つの指定データ間の距離を算出
    Private Sub CalDataInterval(ByVal sender As Object, ByVal dataNo1 As Integer, ByVal dataNo2 As Integer)

        ' Shows the distance between the two data sets' (C, F) points, where CalcPosition puts
        ' each camera's pixel (0,0), to six decimals; for example (3, 4) and (0, 0) give 5.000000.
        ' Unregistered data show 0.000000, and dispFlag is not checked here.
        Dim setVal As Double
        'ユニット登録の判定を確認　((ユニット登録）して
        If para(dataNo1).unitNo = -1 Or para(dataNo2).unitNo = -1 Then
            '未登録の時
            lblCPIntervalReturn.Text = "0.000000"
            Exit Sub
        End If

        setVal = Math.Sqrt(Math.Pow((para(dataNo1).calibParaF - para(dataNo2).calibParaF), 2) _
                        + Math.Pow((para(dataNo1).calibParaC - para(dataNo2).calibParaC), 2))

        lblCPIntervalReturn.Text = Format(setVal, "0.000000")

    End Sub

    ''' <summary>
    ''' Joins the panel positions of both data sets' (0,0) pixels with the lineDataInterval pen,
    ''' only when both are shown and registered. The line is not clipped to the panel.
    ''' </summary>
    Private Sub DispDataInterval(ByVal sender As Object, ByVal e As PaintEventArgs, ByVal dataNo1 As Integer, ByVal dataNo2 As Integer)

        '表示フラグをチェック
        If para(dataNo1).dispFlag <> 1 Or para(dataNo2).dispFlag <> 1 Then
            'どちらかが非表示の時は線を描画しない
            Exit Sub
        End If

        'ユニット登録の判定を確認　((ユニット登録）して
        If para(dataNo1).unitNo = -1 Or para(dataNo2).unitNo = -1 Then
            Exit Sub
        End If

        Dim pathPen As Pen                 '距離描画ペン
        Dim srcPosX(2) As Double           '座標変換後座標X
        Dim srcPosY(2) As Double           '座標変換後座標Y
        ReDim srcPosX(2), srcPosY(2)

        CalcPosition(sender, dataNo1, 0, 0, srcPosX(0), srcPosY(0))     '座標変換
        CalcPosition(sender, dataNo2, 0, 0, srcPosX(1), srcPosY(1))     '座標変換

        pathPen = New Pen(Color.FromArgb(setData.lineDataInterval.R, setData.lineDataInterval.G, setData.lineDataInterval.B), _
                                                      setData.lineDataInterval.lineWidth)
        pathPen.DashStyle = CType(setData.lineDataInterval.lineStyle, Drawing2D.DashStyle)
        e.Graphics.DrawLine(pathPen, CSng(srcPosX(0)), CSng(srcPosY(0)), CSng(srcPosX(1)), CSng(srcPosY(1)))
        pathPen.Dispose()

    End Sub

#End Region

#Region "キャリブレーション数値設定変更処理"
    '/////////////////////////////////////////////////////////////////////////////
    '発生箇所：キャリブレーション数値設定パネル
    '説明：キャリブレーション最優先点変更処理
    '/////////////////////////////////////////////////////////////////////////////
    Private Sub ValCPIntervalDataNo1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ValCPIntervalDataNo1.ValueChanged

        ' Stores the first selection in setData.coordSystemNo1, updates the distance label, and
        ' repaints both panels only while tab index 1 is selected.
        Dim tabNo As Integer, dataNo1 As Integer, dataNo2 As Integer

        tabNo = tabControl.SelectedIndex
        dataNo1 = ValCPIntervalDataNo1.Value
        dataNo2 = ValCPIntervalDataNo2.Value

        setData.coordSystemNo1 = ValCPIntervalDataNo1.Value

        CalDataInterval(sender, dataNo1, dataNo2)

        If tabNo = 1 Then
            pnlMain.Refresh()
            pnlZoom.Refresh()
        End If

    End Sub

    Private Sub ValCPIntervalDataNo2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ValCPIntervalDataNo2.ValueChanged

        ' Same as the first selector's handler, for the second selection and
        ' setData.coordSystemNo2.
        Dim tabNo As Integer, dataNo1 As Integer, dataNo2 As Integer

        tabNo = tabControl.SelectedIndex
        dataNo1 = ValCPIntervalDataNo1.Value
        dataNo2 = ValCPIntervalDataNo2.Value

        setData.coordSystemNo2 = ValCPIntervalDataNo2.Value

        CalDataInterval(sender, dataNo1, dataNo2)

        If tabNo = 1 Then
            pnlMain.Refresh()
            pnlZoom.Refresh()
        End If

    End Sub

#End Region

End Class
