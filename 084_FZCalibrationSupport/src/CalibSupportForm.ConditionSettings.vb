' Drives the condition-settings panel of the calibration support form. Each line button sets
' lineFlag and calls ShowColorSetting to load that line's style, width and colour into the editor,
' and clrLineRGB_ValueChanged writes edits back into setData for the same lineFlag. Axis,
' rotation, width, grid and calibration-point handlers copy control values into setData, recompute
' rotAngle or the graph where needed, and repaint pnlMain and pnlZoom. RefreshUISetting rebuilds
' the unit list and reloads each of the eight para slots from its reference unit, choosing one of
' three reading paths by the unit's dataType. editFlag is False while controls are filled from
' stored data, so the code that checks it does not write those values back.
Imports FZ_FormBase.FZ_FormBase

Partial Public Class CalibSupportForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

#Region "条件設定GUI処理"
    ''' <summary>
    ''' Copies the editor RGB into the LINEDATA entry chosen by lineFlag (0 camera X, 1 camera Y, 2
    ''' to 5 real X+/X-/Y+/Y-, 6 grid, 7 data interval) and shows it on that line's preview box. The
    ''' copy happens only while editFlag is True, so value changes caused by ShowColorSetting's own
    ''' assignments leave the stored colour alone. Both panels are repainted either way.
    ''' </summary>
    Private Sub clrLineRGB_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clrLineRGB.ValueChanged
        If editFlag = True Then
            Select Case (lineFlag)
                Case 0
                    setData.lineCameraX.R = clrLineRGB.R
                    setData.lineCameraX.G = clrLineRGB.G
                    setData.lineCameraX.B = clrLineRGB.B
                    picCameraX.BackColor = Color.FromArgb(setData.lineCameraX.R, setData.lineCameraX.G, setData.lineCameraX.B)
                Case 1
                    setData.lineCameraY.R = clrLineRGB.R
                    setData.lineCameraY.G = clrLineRGB.G
                    setData.lineCameraY.B = clrLineRGB.B
                    picCameraY.BackColor = Color.FromArgb(setData.lineCameraY.R, setData.lineCameraY.G, setData.lineCameraY.B)
                Case 2
                    setData.lineRealXPositive.R = clrLineRGB.R
                    setData.lineRealXPositive.G = clrLineRGB.G
                    setData.lineRealXPositive.B = clrLineRGB.B
                    picRealXPositive.BackColor = Color.FromArgb(setData.lineRealXPositive.R, setData.lineRealXPositive.G, setData.lineRealXPositive.B)
                Case 3
                    setData.lineRealXNegative.R = clrLineRGB.R
                    setData.lineRealXNegative.G = clrLineRGB.G
                    setData.lineRealXNegative.B = clrLineRGB.B
                    picRealXNegative.BackColor = Color.FromArgb(setData.lineRealXNegative.R, setData.lineRealXNegative.G, setData.lineRealXNegative.B)
                Case 4
                    setData.lineRealYPositive.R = clrLineRGB.R
                    setData.lineRealYPositive.G = clrLineRGB.G
                    setData.lineRealYPositive.B = clrLineRGB.B
                    picRealYPositive.BackColor = Color.FromArgb(setData.lineRealYPositive.R, setData.lineRealYPositive.G, setData.lineRealYPositive.B)
                Case 5
                    setData.lineRealYNegative.R = clrLineRGB.R
                    setData.lineRealYNegative.G = clrLineRGB.G
                    setData.lineRealYNegative.B = clrLineRGB.B
                    picRealYNegative.BackColor = Color.FromArgb(setData.lineRealYNegative.R, setData.lineRealYNegative.G, setData.lineRealYNegative.B)
                Case 6
                    setData.lineGrid.R = clrLineRGB.R
                    setData.lineGrid.G = clrLineRGB.G
                    setData.lineGrid.B = clrLineRGB.B
                    picGridLine.BackColor = Color.FromArgb(setData.lineGrid.R, setData.lineGrid.G, setData.lineGrid.B)
                Case 7
                    setData.lineDataInterval.R = clrLineRGB.R
                    setData.lineDataInterval.G = clrLineRGB.G
                    setData.lineDataInterval.B = clrLineRGB.B
                    picDataIntervalLine.BackColor = Color.FromArgb(setData.lineDataInterval.R, setData.lineDataInterval.G, setData.lineDataInterval.B)
            End Select
        End If
        pnlMain.Refresh()
        pnlZoom.Refresh()
    End Sub

    ''' <summary>
    ''' Sets R, G and B from the lineColor choice, in place through ByRef. 0 gives green (0,255,0),
    ''' 1 gives red (255,0,0), and any other value takes the current editor RGB.
    ''' </summary>
    Private Sub setLineDataRGB(ByRef lineDataVal As SaveLoad.LINEDATA)
        If lineDataVal.lineColor = 0 Then
            lineDataVal.R = 0
            lineDataVal.G = 255
            lineDataVal.B = 0
        ElseIf lineDataVal.lineColor = 1 Then
            lineDataVal.R = 255
            lineDataVal.G = 0
            lineDataVal.B = 0
        Else
            lineDataVal.R = clrLineRGB.R
            lineDataVal.G = clrLineRGB.G
            lineDataVal.B = clrLineRGB.B
        End If
    End Sub

    ''' <summary>
    ''' Each line button first sets lineFlag to the index used by clrLineRGB_ValueChanged and
    ''' RefreshColorSetting, then opens the editor on the matching setData entry. The order matters
    ''' because editor changes are routed by lineFlag.
    ''' </summary>
    Private Sub btnDataIntervalLine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDataIntervalLine.Click
        lineFlag = 7
        ShowColorSetting(setData.lineDataInterval)
    End Sub

    Private Sub btnCameraX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCameraX.Click
        lineFlag = 0
        ShowColorSetting(setData.lineCameraX)
    End Sub

    Private Sub btnCameraY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCameraY.Click
        lineFlag = 1
        ShowColorSetting(setData.lineCameraY)
    End Sub

    Private Sub btnRealXPositive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRealXPositive.Click
        lineFlag = 2
        ShowColorSetting(setData.lineRealXPositive)
    End Sub

    Private Sub btnRealXNegative_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRealXNegative.Click
        lineFlag = 3
        ShowColorSetting(setData.lineRealXNegative)
    End Sub

    Private Sub btnRealYPositive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRealYPositive.Click
        lineFlag = 4
        ShowColorSetting(setData.lineRealYPositive)
    End Sub
    Private Sub btnRealYNegative_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRealYNegative.Click
        lineFlag = 5
        ShowColorSetting(setData.lineRealYNegative)
    End Sub

    Private Sub btnGridLine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridLine.Click
        lineFlag = 6
        ShowColorSetting(setData.lineGrid)
    End Sub

    ''' <summary>
    ''' Fills the editor controls from one line and swaps the settings groups for grpDisplay,
    ''' showing btnReturn to go back. editFlag is False for the whole load and is set True only at
    ''' the end, so only later user edits are stored.
    ''' </summary>
    Private Sub ShowColorSetting(ByRef lineData As SaveLoad.LINEDATA)
        editFlag = False
        cmbLineStyle.SelectedIndex = lineData.lineStyle
        sldLineWidth.Measurement = lineData.lineWidth
        cmbLineColor.SelectedIndex = lineData.lineColor
        clrLineRGB.R = lineData.R
        clrLineRGB.G = lineData.G
        clrLineRGB.B = lineData.B
        ' The RGB picker is shown only for lineColor 2, the custom choice. 0 and 1 are fixed green
        ' and red, as GetLineColor also enforces.
        If lineData.lineColor = 2 Then
            clrLineRGB.Visible = True
        Else
            clrLineRGB.Visible = False
        End If
        grpDispSettting.Visible = False
        grpDispSizeSetting.Visible = False
        grpDispPosSetting.Visible = False
        grpDispColorSetting.Visible = False
        grpDisplay.Visible = True
        btnReturn.Visible = True
        editFlag = True
    End Sub

    ''' <summary>
    ''' Reloads the stored settings of the line chosen by lineFlag into the editor, without changing
    ''' editFlag or group visibility.
    ''' </summary>
    Private Sub RefreshColorSetting()
        Dim lineData As SaveLoad.LINEDATA
        Select Case (lineFlag)
            Case 0
                lineData = setData.lineCameraX
            Case 1
                lineData = setData.lineCameraY
            Case 2
                lineData = setData.lineRealXPositive
            Case 3
                lineData = setData.lineRealXNegative
            Case 4
                lineData = setData.lineRealYPositive
            Case 5
                lineData = setData.lineRealYNegative
            Case 6
                lineData = setData.lineGrid
            Case 7
                lineData = setData.lineDataInterval
        End Select
        cmbLineStyle.SelectedIndex = lineData.lineStyle
        sldLineWidth.Measurement = lineData.lineWidth
        cmbLineColor.SelectedIndex = lineData.lineColor
        ' RGB controls are updated only for the custom colour (2). For green or red the picker
        ' keeps whatever values it last held.
        If cmbLineColor.SelectedIndex = 2 Then
            clrLineRGB.R = lineData.R
            clrLineRGB.G = lineData.G
            clrLineRGB.B = lineData.B
        End If

    End Sub

    ''' <summary>
    ''' Returns a line's drawing colour and, through ByRef, rewrites its stored RGB to match fixed
    ''' choices. lineColor 0 forces (0,255,0), 1 forces (255,0,0), and any other value keeps the
    ''' stored custom RGB. Example: lineColor 1 with stored (10,20,30) returns red and leaves
    ''' (255,0,0) stored.
    ''' </summary>
    Private Function GetLineColor(ByRef lineData As SaveLoad.LINEDATA) As Color
        With lineData
            If .lineColor = 0 Then
                .R = 0 : .G = 255 : .B = 0
            ElseIf .lineColor = 1 Then
                .R = 255 : .G = 0 : .B = 0
            End If
            GetLineColor = Color.FromArgb(.R, .G, .B)
        End With
    End Function
#End Region

    ''' <summary>
    ''' Reverses the visibility swap done in ShowColorSetting: hides the line editor and shows the
    ''' four settings groups again.
    ''' </summary>
    Private Sub btnReturn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturn.Click
        grpDisplay.Visible = False
        btnReturn.Visible = False
        grpDispSettting.Visible = True
        grpDispSizeSetting.Visible = True
        grpDispPosSetting.Visible = True
        grpDispColorSetting.Visible = True
    End Sub

    ''' <summary>
    ''' The grid-interval input is enabled only while grid display is checked.
    ''' </summary>
    Private Sub chkDispGridLine_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDispGridLine.CheckStateChanged
        setData.gridLineFlag = chkDispGridLine.Value
        valGridInterval.Enabled = chkDispGridLine.Checked
        pnlMain.Refresh()
        pnlZoom.Refresh()
    End Sub

    ''' <summary>
    ''' rotAngle is a base angle plus 90 degrees per direction step, with base axis 0, 1, 2, 3
    ''' giving 0, 180, 270, 90. Example: baseAxis 2 with direction 1 gives 270 + 90 = 360; the value
    ''' is not wrapped. The graph is recomputed only while point display is on (dispPointFlg 1).
    ''' </summary>
    Private Sub cmbStdAxis_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbStdAxis.SelectedIndexChanged
        setData.baseAxis = cmbStdAxis.SelectedIndex
        Select Case (setData.baseAxis)
            Case 0
                rotAngle = 0 + 90 * setData.direction
            Case 1
                rotAngle = 180 + 90 * setData.direction
            Case 2
                rotAngle = 270 + 90 * setData.direction
            Case 3
                rotAngle = 90 + 90 * setData.direction
        End Select
        If setData.dispPointFlg = 1 Then
            RefreshGraphAndZoom()
        End If
        pnlMain.Refresh()
        pnlZoom.Refresh()
    End Sub

    ''' <summary>
    ''' Stores the selected rotation index as rotPolar. Like the other axis settings, it recomputes
    ''' the graph only while point display is on.
    ''' </summary>
    Private Sub cmbRotPolar_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbRotation.SelectedIndexChanged
        setData.rotPolar = cmbRotation.SelectedIndex
        If setData.dispPointFlg = 1 Then
            RefreshGraphAndZoom()
        End If
        pnlMain.Refresh()
        pnlZoom.Refresh()
    End Sub

    ''' <summary>
    ''' Uses the same table as cmbStdAxis_SelectedIndexChanged, so either control yields the same
    ''' rotAngle for a given pair. Example: baseAxis 0 with direction 1 gives 90.
    ''' </summary>
    Private Sub cmbAxisDir_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAxisDir.SelectedIndexChanged
        setData.direction = cmbAxisDir.SelectedIndex
        Select Case (setData.baseAxis)
            Case 0
                rotAngle = 0 + 90 * setData.direction
            Case 1
                rotAngle = 180 + 90 * setData.direction
            Case 2
                rotAngle = 270 + 90 * setData.direction
            Case 3
                rotAngle = 90 + 90 * setData.direction
        End Select
        If setData.dispPointFlg = 1 Then
            RefreshGraphAndZoom()
        End If
        pnlMain.Refresh()
        pnlZoom.Refresh()
    End Sub

    ''' <summary>
    ''' dispWidth is the real-world span shown across a panel's width. pnlMain_MouseUp uses it to
    ''' convert between pixels and real units.
    ''' </summary>
    Private Sub valDispWidth_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valDispWidth.ValueChanged
        setData.dispWidth = valDispWidth.Value
        If setData.dispPointFlg = 1 Then
            RefreshGraphAndZoom()
        End If
        pnlMain.Refresh()
        pnlZoom.Refresh()
    End Sub

    ''' <summary>
    ''' A grid interval change only repaints; no graph recomputation is needed.
    ''' </summary>
    Private Sub valGridInterval_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valGridInterval.ValueChanged
        setData.gridInterval = valGridInterval.Value
        pnlMain.Refresh()
        pnlZoom.Refresh()
    End Sub

    ''' <summary>
    ''' Active only while point display is on. A click on pnlMain becomes a calibration point: the
    ''' pixel is mapped to real coordinates, passed through CalAxisAjust, written to the X/Y inputs,
    ''' then mapped back through AntiCalAxisAjust into pnlZoom pixels.
    ''' </summary>
    Private Sub pnlMain_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlMain.MouseUp
        Dim zoomPointX As Double
        Dim zoomPointY As Double
        Dim startX As Double
        Dim startY As Double
        Dim specRealPointStartX As Double
        Dim specRealPointStartY As Double
        If setData.dispPointFlg = 1 Then
            specGraphPointX = e.X
            specGraphPointY = e.Y

            'find calib point
            startX = (-setting.originX * pnlMain.Width / valDispWidth.Value) * setting.ratio + pnlMain.Width / 2
            ' startX/startY is the pixel where the real origin lies: the negated origin, scaled by
            ' pnlMain.Width/dispWidth and setting.ratio, offset from the panel centre. Y also
            ' scales by width, so one real unit spans equal pixels on both axes; only the centre
            ' offset uses height.
            startY = (-setting.originY * pnlMain.Width / valDispWidth.Value) * setting.ratio + pnlMain.Height / 2
            ' Inverts that mapping: subtract the origin pixel, divide by ratio, convert pixels to
            ' units. Example: width 400, dispWidth 100, ratio 1, originX 0 give startX 200, and a
            ' click at x 300 gives (300-200)*(100/400) = 25.
            specRealPointStartX = ((specGraphPointX - startX) / setting.ratio) * (valDispWidth.Value / pnlMain.Width)
            specRealPointStartY = ((specGraphPointY - startY) / setting.ratio) * (valDispWidth.Value / pnlMain.Width)
            CalAxisAjust(specRealPointStartX, specRealPointStartY, specCalibPointX, specCalibPointY)
            ' StopChangeEvent is set True around the two writes and cleared after them.
            ' specCalibPointX/Y already hold the values from CalAxisAjust, so this path does not
            ' depend on the inputs' ValueChanged handlers.
            ValCalibPointX.StopChangeEvent = True
            ValCalibPointY.StopChangeEvent = True
            ValCalibPointX.Value = specCalibPointX
            ValCalibPointY.Value = specCalibPointY
            ValCalibPointX.StopChangeEvent = False
            ValCalibPointY.StopChangeEvent = False

            'Zoom
            startX = pnlZoom.Width / 2
            ' The zoom view maps the point about its own centre, with no origin offset or ratio.
            startY = pnlZoom.Height / 2
            AntiCalAxisAjust(specCalibPointX, specCalibPointY, zoomPointX, zoomPointY)
            ' Example: zoom width 200, dispWidth 100 and zoomPointX 10 give 10*2 + 100 = 120.
            specZoomGraphPointX = (zoomPointX * pnlZoom.Width / valDispWidth.Value) + startX
            specZoomGraphPointY = (zoomPointY * pnlZoom.Width / valDispWidth.Value) + startY

            '初期描画処理
            pnlMain.Refresh()
            pnlZoom.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' dispPointFlg receives the check value that the other handlers compare with 1. The point
    ''' inputs are enabled only while checked, and the graph is recomputed only when turned on.
    ''' </summary>
    Private Sub chkDispPoint_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDispPoint.CheckStateChanged
        setData.dispPointFlg = chkDispPoint.Value
        ValCalibPointX.Enabled = chkDispPoint.Checked
        ValCalibPointY.Enabled = chkDispPoint.Checked

        If chkDispPoint.Checked = True Then RefreshGraphAndZoom()
        pnlMain.Refresh()
        pnlZoom.Refresh()
    End Sub

    ''' <summary>
    ''' An X edit updates both the working point and the saved setData value. It then recomputes the
    ''' graph whatever dispPointFlg holds; the Y handler below mirrors this.
    ''' </summary>
    Private Sub ValCalibPointX_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ValCalibPointX.ValueChanged
        specCalibPointX = ValCalibPointX.Value
        setData.calibXaxis = ValCalibPointX.Value
        RefreshGraphAndZoom()
        pnlMain.Refresh()
        pnlZoom.Refresh()
    End Sub

    Private Sub ValCalibPointY_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ValCalibPointY.ValueChanged
        specCalibPointY = ValCalibPointY.Value
        setData.calibYaxis = ValCalibPointY.Value
        RefreshGraphAndZoom()
        pnlMain.Refresh()
        pnlZoom.Refresh()
    End Sub

    ''' <summary>
    ''' The item index doubles as the para slot index. A checked item sets dispFlag 0 and an
    ''' unchecked one sets 1, using Checked as read inside ItemCheck.
    ''' </summary>
    Private Sub lstDisplayData_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles lstDisplayData.ItemCheck
        'チェックボックス状態に応じて表示使うフラグを設定
        If lstDisplayData.Items.Item(e.Index).Checked Then
            para(e.Index).dispFlag = 0
        Else
            para(e.Index).dispFlag = 1
        End If
        pnlMain.Refresh()
        pnlZoom.Refresh()
    End Sub

    ''' <summary>
    ''' Rebuilds the panel from setData and para. editFlag is False only around SelectRefUnitNo, so
    ''' selecting the combo entry for the displayed slot does not write through code that checks
    ''' editFlag, such as SetRefUnitNo's para updates.
    ''' </summary>
    Private Sub RefreshUISetting()
        MakeUnitList()
        '表示データ設定
        valDispDataNo.Value = setData.dispDataNo
        editFlag = False
        SelectRefUnitNo(setData.dispDataNo)
        editFlag = True
        valDataNo.Value = para(setData.dispDataNo).dataNo
        ValCalibPointX.Value = setData.calibXaxis
        ValCalibPointY.Value = setData.calibYaxis
        ValCPIntervalDataNo1.Value = setData.coordSystemNo1
        ValCPIntervalDataNo2.Value = setData.coordSystemNo2

        ' A slot with no reference unit (-1) cannot choose a data number.
        If para(setData.dispDataNo).unitNo = -1 Then
            valDataNo.Enabled = False
        End If

        Dim dataNo As Integer
        ' Every slot 0 to 7 gets its calibration values refreshed. Only the displayed slot also
        ' sets valDataNo: enabled when its unit type has more than one data set, disabled at one
        ' or fewer.
        For dataNo = 0 To 7
            'キャリブレーションデータの更新
            Dim unitItem As String = GetUnitItemIdent(para(dataNo).unitNo)
            Dim idx As Integer
            For idx = 0 To refUnitArray.Length - 1
                If dataNo = setData.dispDataNo AndAlso unitItem = refUnitArray(idx).itemIdent Then
                    'データ数が1より大きい場合にデータが選択可能
                    If refUnitArray(idx).dataNum <= 1 Then
                        valDataNo.Enabled = False
                    Else
                        valDataNo.Enabled = True
                    End If
                    Exit For
                End If
            Next
            RefreshCalibData(dataNo)
        Next dataNo

        'テキストボックスの更新
        RefreshText(setData.dispDataNo)
        ' The interval between the two coordinate-system slots is computed after all slots are
        ' refreshed, so it uses current values.
        CalDataInterval(Me, setData.coordSystemNo1, setData.coordSystemNo2)

        '表示設定の更新
        RefreshDispSetting()

    End Sub

    ''' <summary>
    ''' Rebuilds the unit combo: index 0 is the none entry, then each unit whose ident appears in
    ''' refUnitArray as "N.title", prefixed "*" when DisableUnit2.GetDisableUnit is non-zero.
    ''' SelectRefUnitNo and SetRefUnitNo parse this text back into a unit number.
    ''' </summary>
    Private Sub MakeUnitList()
        'Unit名称一覧の作成
        cmbUnitNo.Items.Clear()
        cmbUnitNo.Items.Add(GetText("cmbUnitNone"))
        Dim unitNo As Integer
        Dim num As Integer
        For unitNo = 0 To 9999
            Dim unitItem As String
            unitItem = GetUnitItemIdent(unitNo) '該当するユニットIDｎ取得
            ' The scan stops at the first unit with an empty ident, so no later unit is listed;
            ' 9999 is the upper bound.
            If unitItem = "" Then Exit For

            For num = 0 To refUnitArray.Length - 1
                If refUnitArray(num).itemIdent = unitItem Then
                    If DisableUnit2.GetDisableUnit(unitNo) = 0 Then
                        cmbUnitNo.Items.Add(unitNo.ToString & "." & GetUnitTitle(unitNo))
                    Else
                        cmbUnitNo.Items.Add("*" & unitNo.ToString & "." & GetUnitTitle(unitNo))
                    End If
                    Exit For
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Selects the entry whose parsed number equals the slot's unitNo. dotPos is the 0-based index
    ''' of the first dot, since InStr is 1-based and returns 0 when there is none. Example:
    ''' "*12.Title" gives dotPos 3 and Substring(1,2) = "12". Text with no dot, or a dot at index 0,
    ''' parses as -1.
    ''' </summary>
    Private Sub SelectRefUnitNo(ByVal dataNo As Integer)
        '参照ユニットの選択を指定データNoの内容に応じて更新する
        Dim idx As Integer
        Dim itemText As String
        Dim dotPos As Integer
        Dim unitNo As Integer
        For idx = 0 To cmbUnitNo.Items.Count - 1
            itemText = cmbUnitNo.Items(idx).ToString
            dotPos = InStr(itemText, ".") - 1
            If dotPos > 0 Then
                If itemText.Substring(0, 1) = "*" Then
                    unitNo = Val(itemText.Substring(1, dotPos - 1))
                Else
                    unitNo = Val(itemText.Substring(0, dotPos))
                End If
            Else
                unitNo = -1
            End If
            If unitNo = para(dataNo).unitNo Then
                cmbUnitNo.SelectedIndex = idx
                Exit For
            End If
        Next idx
        ' After the loop runs out without Exit For, idx equals Count. The none entry is then
        ' selected and the slot's unit cleared to -1, so a reference to an unlisted unit is
        ' dropped.
        If idx = cmbUnitNo.Items.Count Then
            cmbUnitNo.SelectedIndex = 0
            para(dataNo).unitNo = -1
        End If
    End Sub

    ''' <summary>
    ''' Parses the selected entry back into the slot's unitNo. Example: "12.Title" gives dotPos 2,
    ''' startPos 0 and "12". unitNo is written here regardless of editFlag.
    ''' </summary>
    Private Sub SetRefUnitNo(ByVal dataNo As Integer)
        '参照ユニットコンボボックスの内容に応じて指定データNoの参照ユニット設定を更新する
        Dim itemText As String
        Dim itemNum As Integer
        itemText = cmbUnitNo.SelectedItem.ToString
        Dim dotPos As Integer
        dotPos = InStr(itemText, ".") - 1
        If dotPos > 0 Then
            Dim startPos As Integer
            If itemText.Substring(0, 1) = "*" Then
                startPos = 1
            Else
                startPos = 0
            End If
            para(dataNo).unitNo = Val(itemText.Substring(startPos, dotPos - startPos))
            Dim unitItem As String = GetUnitItemIdent(para(dataNo).unitNo)
            For itemNum = 0 To refUnitArray.Length - 1
                If refUnitArray(itemNum).itemIdent = unitItem Then
                    ' The data number is capped at dataNum-1. Example: dataNum 4 allows 0 to 3, so
                    ' a current 5 becomes 3. The input is disabled when the unit has at most one
                    ' data set.
                    valDataNo.MaxValue = refUnitArray(itemNum).dataNum - 1
                    If valDataNo.Value > valDataNo.MaxValue Then
                        valDataNo.Value = valDataNo.MaxValue
                    End If
                    If refUnitArray(itemNum).dataNum <= 1 Then
                        valDataNo.Enabled = False
                    Else
                        valDataNo.Enabled = True
                    End If
                    Exit For
                End If
            Next
            ' para's data number is written only while editing, so a refresh moves the controls
            ' without changing the slot.
            If editFlag Then
                para(dataNo).dataNo = valDataNo.Value
            End If
        Else
            ' The none entry resets and disables the input; the slot is cleared only while
            ' editing.
            valDataNo.Value = 0
            If editFlag Then
                para(dataNo).unitNo = -1
                para(dataNo).dataNo = 0
            End If
            valDataNo.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Shows the slot's 13 values with six decimals, for example 1.5 as "1.500000".
    ''' </summary>
    Private Sub RefreshText(ByVal dataNo As Integer)
        lblAValue.Text = Format(para(dataNo).calibParaA, "0.000000")
        lblBValue.Text = Format(para(dataNo).calibParaB, "0.000000")
        lblCValue.Text = Format(para(dataNo).calibParaC, "0.000000")
        lblDValue.Text = Format(para(dataNo).calibParaD, "0.000000")
        lblEValue.Text = Format(para(dataNo).calibParaE, "0.000000")
        lblFValue.Text = Format(para(dataNo).calibParaF, "0.000000")
        lblScaleXValue.Text = Format(para(dataNo).scaleX, "0.000000")
        lblScaleYValue.Text = Format(para(dataNo).scaleY, "0.000000")
        lblCenterXValue.Text = Format(para(dataNo).centerX, "0.000000")
        lblCenterYValue.Text = Format(para(dataNo).centerY, "0.000000")
        lblAngleXValue.Text = Format(para(dataNo).angleX, "0.000000")
        lblAngleYValue.Text = Format(para(dataNo).angleY, "0.000000")
        lblAngleXYValue.Text = Format(para(dataNo).angleXY, "0.000000")
    End Sub

    ''' <summary>
    ''' Falls back to CAMSIZE_X/Y when GetImageSize returns non-zero or GetImageFormat returns -1.
    ''' It then picks a reader by dataType: 0 named values, 1 a comma list with derived values, 2
    ''' RefreshCalibrationPData. Unit -1 calls InitCalibData. An ident or dataType not handled here
    ''' leaves the values unchanged.
    ''' </summary>
    Private Sub RefreshCalibData(ByVal dataNo As Integer)
        '指定データNoに示す参照ユニットの内容に応じて、キャリブレーション値を更新する
        Dim unitItemIdent As String

        unitItemIdent = GetUnitItemIdent(para(dataNo).unitNo)
        If GetImageSize(para(dataNo).unitNo, 0, para(dataNo).camSizeX, para(dataNo).camSizeY) <> 0 Or _
           GetImageFormat(para(dataNo).unitNo, 0) = -1 Then
            para(dataNo).camSizeX = CAMSIZE_X
            para(dataNo).camSizeY = CAMSIZE_Y
        End If

        If para(dataNo).unitNo = -1 Then
            InitCalibData(dataNo)
        Else
            Dim idx As Integer
            For idx = 0 To refUnitArray.Length - 1
                If refUnitArray(idx).itemIdent = unitItemIdent Then

                    If refUnitArray(idx).dataType = 0 Then
                        '参照ユニット
                        RefreshRefCalibData(dataNo, refUnitArray(idx).dataNum)
                    ElseIf refUnitArray(idx).dataType = 1 Then
                        'カメライメージャ,カメラ歪補正，レンズ情報補正ユニット
                        RefreshCamImgCalData(dataNo, refUnitArray(idx).dataNum)
                    ElseIf refUnitArray(idx).dataType = 2 Then
                        'キャリブレーション＋ユニット
                        RefreshCalibrationPData(dataNo)
                    End If
                    Exit For
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Units with one data set use plain keys. Others append "_" and the slot's data number, for
    ''' example "calibParamA_2". calibData is shared, and each value is copied right after its read.
    ''' </summary>
    Private Sub RefreshRefCalibData(ByVal dataNo As Integer, ByVal dataNum As Integer)
        '他ユニットを参照している場合の更新
        Dim calibData As Double
        Dim dataPrefix As String = ""

        If dataNum <= 1 Then
            dataPrefix = ""
        Else
            dataPrefix = "_" & para(dataNo).dataNo.ToString
        End If
        GetUnitData(para(dataNo).unitNo, "calibParamA" & dataPrefix, calibData)
        para(dataNo).calibParaA = calibData
        GetUnitData(para(dataNo).unitNo, "calibParamB" & dataPrefix, calibData)
        para(dataNo).calibParaB = calibData
        GetUnitData(para(dataNo).unitNo, "calibParamC" & dataPrefix, calibData)
        para(dataNo).calibParaC = calibData
        GetUnitData(para(dataNo).unitNo, "calibParamD" & dataPrefix, calibData)
        para(dataNo).calibParaD = calibData
        GetUnitData(para(dataNo).unitNo, "calibParamE" & dataPrefix, calibData)
        para(dataNo).calibParaE = calibData
        GetUnitData(para(dataNo).unitNo, "calibParamF" & dataPrefix, calibData)
        para(dataNo).calibParaF = calibData
        GetUnitData(para(dataNo).unitNo, "scaleX" & dataPrefix, calibData)
        para(dataNo).scaleX = calibData
        GetUnitData(para(dataNo).unitNo, "scaleY" & dataPrefix, calibData)
        para(dataNo).scaleY = calibData
        GetUnitData(para(dataNo).unitNo, "centerX" & dataPrefix, calibData)
        para(dataNo).centerX = calibData
        GetUnitData(para(dataNo).unitNo, "centerY" & dataPrefix, calibData)
        para(dataNo).centerY = calibData
        GetUnitData(para(dataNo).unitNo, "angleX" & dataPrefix, calibData)
        para(dataNo).angleX = calibData
        GetUnitData(para(dataNo).unitNo, "angleY" & dataPrefix, calibData)
        para(dataNo).angleY = calibData
        GetUnitData(para(dataNo).unitNo, "angleXY" & dataPrefix, calibData)
        para(dataNo).angleXY = calibData
    End Sub

    ''' <summary>
    ''' Key suffix here has no underscore, for example "calibParameter2". The value is six
    ''' comma-separated numbers A to F.
    ''' </summary>
    Private Sub RefreshCamImgCalData(ByVal dataNo As Integer, ByVal dataNum As Integer)
        'カメライメージャ,カメラ歪補正，レンズ情報補正ユニットの場合の更新
        Dim calibStr As String = ""
        Dim param() As String

        If dataNum <= 1 Then
            GetUnitData(para(dataNo).unitNo, "calibParameter", calibStr)
        Else
            GetUnitData(para(dataNo).unitNo, "calibParameter" & para(dataNo).dataNo, calibStr)
        End If
        param = Split(calibStr, ",")
        ' With any count other than six, A to F keep their previous values, but the derived values
        ' below are still recomputed from them.
        If param.Length = 6 Then
            para(dataNo).calibParaA = param(0)
            para(dataNo).calibParaB = param(1)
            para(dataNo).calibParaC = param(2)
            para(dataNo).calibParaD = param(3)
            para(dataNo).calibParaE = param(4)
            para(dataNo).calibParaF = param(5)
        End If
        ' Scales are the lengths of the (A,D) and (B,E) columns; for example, A=3, D=4 gives
        ' scaleX 5. Centres are -C and -F.
        para(dataNo).scaleX = Math.Sqrt(Math.Pow(para(dataNo).calibParaA, 2) + Math.Pow(para(dataNo).calibParaD, 2))
        para(dataNo).scaleY = Math.Sqrt(Math.Pow(para(dataNo).calibParaB, 2) + Math.Pow(para(dataNo).calibParaE, 2))
        para(dataNo).centerX = para(dataNo).calibParaC * (-1)
        para(dataNo).centerY = para(dataNo).calibParaF * (-1)
        Dim angle As Double
        ' Angles come from Atan2 in degrees, rounded to six places and moved into [0,360).
        ' Example: A=0, D=-1 gives -90, stored as 270.
        angle = Math.Round(Math.Atan2(para(dataNo).calibParaD, para(dataNo).calibParaA) * (180 / Math.PI), 6)
        If angle < 0 Then
            para(dataNo).angleX = angle + 360
        Else
            para(dataNo).angleX = angle
        End If
        Dim angleY As Double
        angleY = Math.Round(Math.Atan2(para(dataNo).calibParaE, para(dataNo).calibParaB) * (180 / Math.PI), 6)
        If angleY < 0 Then
            para(dataNo).angleY = angleY + 360
        Else
            para(dataNo).angleY = angleY
        End If

        Dim angleXY As Double
        ' angleXY is the smaller angle between the axes, from 0 to 180. Example: angleX 10 and
        ' angleY 350 differ by 340, stored as 20.
        angleXY = Math.Abs(para(dataNo).angleY - para(dataNo).angleX)
        If angleXY > 180 Then
            para(dataNo).angleXY = 360 - angleXY
        Else
            para(dataNo).angleXY = angleXY
        End If
    End Sub


End Class
