' Turns six homography parameters per data slot into scale, centre and axis angles, and pushes
' stored display settings into the form's controls. It also resets defaults, writes every setting
' to a section/key profile file, and paints the main and zoom preview panels. The methods share
' the eight-entry para array, setData, refUnitArray and the checkRet and exceptRet fields.
' InitSetupData has to fill refUnitArray before SaveProfileData runs, since saving reads
' refUnitArray(0). The paint handlers skip any slot whose unitNo is -1 or whose six parameters are
' all zero, so RefreshCalibrationPData must fill a slot before it can appear.
Imports System.Math
Imports FZ_FormBase.FZ_FormBase
Imports FZ_PanDASupport.FZ_SharedClass
Imports FZ_CalibrationSupport.SaveLoad
Imports FZ_CustomControlXP
Imports FZ_PanDASupport

Partial Public Class CalibSupportForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

    ''' <summary>
    '''  キャリブレーションデータの更新
    ''' </summary>
    ''' <param name="dataNo">データ登録番号</param>
    Private Sub RefreshCalibrationPData(ByVal dataNo As Integer)
        ' One buffer is reused for all six GetUnitData reads. CDbl converts each reply in turn, so
        ' a reply that is not numeric throws before any derived value is computed.
        Dim strBuff As String = ""
        Dim fDegAngleX As Double
        Dim fDegAngleY As Double
        Dim fDegAngleAbs As Double

        ' キャリブパラメータA～Fを設定する
        GetUnitData(para(dataNo).unitNo, "homographyParameter0", strBuff)
        ' The keys homographyParameter0..5 map in order to calibParaA..F. The math below treats
        ' (A,D) as the X column, (B,E) as the Y column and (C,F) as the offset.
        para(dataNo).calibParaA = CDbl(strBuff)
        GetUnitData(para(dataNo).unitNo, "homographyParameter1", strBuff)
        para(dataNo).calibParaB = CDbl(strBuff)
        GetUnitData(para(dataNo).unitNo, "homographyParameter2", strBuff)
        para(dataNo).calibParaC = CDbl(strBuff)
        GetUnitData(para(dataNo).unitNo, "homographyParameter3", strBuff)
        para(dataNo).calibParaD = CDbl(strBuff)
        GetUnitData(para(dataNo).unitNo, "homographyParameter4", strBuff)
        para(dataNo).calibParaE = CDbl(strBuff)
        GetUnitData(para(dataNo).unitNo, "homographyParameter5", strBuff)
        para(dataNo).calibParaF = CDbl(strBuff)

        ' スケール X,Yを計算する
        para(dataNo).scaleX = Sqrt((para(dataNo).calibParaA ^ 2) + (para(dataNo).calibParaD ^ 2))
        ' scaleX above and scaleY here are the lengths of the (A,D) and (B,E) columns. For
        ' example, A=0.03 and D=0.04 give scaleX = Sqrt(0.0009+0.0016) = 0.05.
        para(dataNo).scaleY = Sqrt((para(dataNo).calibParaB ^ 2) + (para(dataNo).calibParaE ^ 2))
        ' 中心 X,Yを計算する
        para(dataNo).centerX = para(dataNo).calibParaC * -1.0
        ' The centre is the negated offset from centerX above and centerY here. For example,
        ' C=12.5 gives centerX = -12.5.
        para(dataNo).centerY = para(dataNo).calibParaF * -1.0
        ' 角度 X,Yを計算する
        fDegAngleX = Round((Atan2(para(dataNo).calibParaD, para(dataNo).calibParaA)) * (180 / PI), 6)
        ' Atan2 returns -180..180 degrees after conversion, rounded to six decimals, and negatives
        ' are shifted into 0..360. For example, A=1, D=-1 gives Atan2(-1,1) = -45, so angleX =
        ' 315.
        If fDegAngleX < 0 Then
            para(dataNo).angleX = fDegAngleX + 360
        Else
            para(dataNo).angleX = fDegAngleX
        End If
        ' angleY uses the (B,E) column in the same way. For example, B=0, E=1 gives 90. A result
        ' of -90 would become 270.
        fDegAngleY = Round((Atan2(para(dataNo).calibParaE, para(dataNo).calibParaB)) * (180 / PI), 6)
        If fDegAngleY < 0 Then
            para(dataNo).angleY = fDegAngleY + 360
        Else
            para(dataNo).angleY = fDegAngleY
        End If
        ' 角度 X,Y差分を計算する
        fDegAngleAbs = Abs(para(dataNo).angleY - para(dataNo).angleX)
        ' The raw gap between the two angles can be up to 360, so it is folded into 0..180. For
        ' example, angleX=350 and angleY=80 give a gap of 270, and angleXY = 360-270 = 90.
        If fDegAngleAbs > 180 Then
            para(dataNo).angleXY = 360 - fDegAngleAbs
        Else
            para(dataNo).angleXY = fDegAngleAbs
        End If

    End Sub

    ''' <summary>
    '''  表示設定の更新
    ''' </summary>
    Private Sub RefreshDispSetting()
        ' Copies setData and para into the controls; it does not read anything back from them.
        Dim i As Integer

        ' List items 0..7 correspond one to one with para slots 0..7. dispFlag is converted
        ' implicitly, so a nonzero value checks the item.
        For i = 0 To 7
            lstDisplayData.Items(i).Checked = para(i).dispFlag
        Next

        ' The integer flags convert the same way: zero unchecks and nonzero checks.
        chkDispGridLine.Checked = setData.gridLineFlag
        chkDispPoint.Checked = setData.dispPointFlg

        ' This reads the checkbox set just above, so it must stay after that assignment or the
        ' interval field would follow the old state.
        valGridInterval.Enabled = chkDispGridLine.Checked
        valGridInterval.Value = setData.gridInterval
        valDispWidth.Value = setData.dispWidth
        ' ComboBox.SelectedIndex throws if a stored index is outside the combo's items, so loaded
        ' values must stay within each list's range.
        cmbStdAxis.SelectedIndex = setData.baseAxis
        cmbAxisDir.SelectedIndex = setData.direction
        cmbRotation.SelectedIndex = setData.rotPolar

        ' Polarをrotに
        Select Case setData.baseAxis
            ' baseAxis chooses a starting angle (0→0, 1→180, 2→270, 3→90) and each direction step
            ' adds 90. For example, baseAxis 2 with direction 1 gives 360. The result is not
            ' wrapped, and any baseAxis outside 0..3 leaves rotAngle unchanged.
            Case 0
                rotAngle = 0 + (90 * setData.direction)
            Case 1
                rotAngle = 180 + (90 * setData.direction)
            Case 2
                rotAngle = 270 + (90 * setData.direction)
            Case 3
                rotAngle = 90 + (90 * setData.direction)
        End Select

        ' Casting R to Integer selects the FromArgb(red, green, blue) overload. Each component
        ' must be 0..255, or FromArgb throws ArgumentException.
        picCameraX.BackColor = Color.FromArgb(CType(setData.lineCameraX.R, Integer), setData.lineCameraX.G, setData.lineCameraX.B)
        picCameraY.BackColor = Color.FromArgb(CType(setData.lineCameraY.R, Integer), setData.lineCameraY.G, setData.lineCameraY.B)
        picRealXPositive.BackColor = Color.FromArgb(CType(setData.lineRealXPositive.R, Integer), setData.lineRealXPositive.G, setData.lineRealXPositive.B)
        picRealXNegative.BackColor = Color.FromArgb(CType(setData.lineRealXNegative.R, Integer), setData.lineRealXNegative.G, setData.lineRealXNegative.B)
        picRealYPositive.BackColor = Color.FromArgb(CType(setData.lineRealYPositive.R, Integer), setData.lineRealYPositive.G, setData.lineRealYPositive.B)
        picRealYNegative.BackColor = Color.FromArgb(CType(setData.lineRealYNegative.R, Integer), setData.lineRealYNegative.G, setData.lineRealYNegative.B)

        picGridLine.BackColor = Color.FromArgb(CType(setData.lineGrid.R, Integer), setData.lineGrid.G, setData.lineGrid.B)
        picDataIntervalLine.BackColor = Color.FromArgb(CType(setData.lineDataInterval.R, Integer), setData.lineDataInterval.G, setData.lineDataInterval.B)

        ' For each line entry, its four numbered pictures are hidden when lineStyle is 0 and shown
        ' for any other style. With the defaults, only the two negative calibration axes (style 1)
        ' show them.
        picCameraX1.Visible = IIf(setData.lineCameraX.lineStyle = 0, False, True)
        picCameraX2.Visible = IIf(setData.lineCameraX.lineStyle = 0, False, True)
        picCameraX3.Visible = IIf(setData.lineCameraX.lineStyle = 0, False, True)
        picCameraX4.Visible = IIf(setData.lineCameraX.lineStyle = 0, False, True)

        picCameraY1.Visible = IIf(setData.lineCameraY.lineStyle = 0, False, True)
        picCameraY2.Visible = IIf(setData.lineCameraY.lineStyle = 0, False, True)
        picCameraY3.Visible = IIf(setData.lineCameraY.lineStyle = 0, False, True)
        picCameraY4.Visible = IIf(setData.lineCameraY.lineStyle = 0, False, True)

        picRealXPositive1.Visible = IIf(setData.lineRealXPositive.lineStyle = 0, False, True)
        picRealXPositive2.Visible = IIf(setData.lineRealXPositive.lineStyle = 0, False, True)
        picRealXPositive3.Visible = IIf(setData.lineRealXPositive.lineStyle = 0, False, True)
        picRealXPositive4.Visible = IIf(setData.lineRealXPositive.lineStyle = 0, False, True)

        picRealXNegative1.Visible = IIf(setData.lineRealXNegative.lineStyle = 0, False, True)
        picRealXNegative2.Visible = IIf(setData.lineRealXNegative.lineStyle = 0, False, True)
        picRealXNegative3.Visible = IIf(setData.lineRealXNegative.lineStyle = 0, False, True)
        picRealXNegative4.Visible = IIf(setData.lineRealXNegative.lineStyle = 0, False, True)

        picRealYPositive1.Visible = IIf(setData.lineRealYPositive.lineStyle = 0, False, True)
        picRealYPositive2.Visible = IIf(setData.lineRealYPositive.lineStyle = 0, False, True)
        picRealYPositive3.Visible = IIf(setData.lineRealYPositive.lineStyle = 0, False, True)
        picRealYPositive4.Visible = IIf(setData.lineRealYPositive.lineStyle = 0, False, True)

        picRealYNegative1.Visible = IIf(setData.lineRealYNegative.lineStyle = 0, False, True)
        picRealYNegative2.Visible = IIf(setData.lineRealYNegative.lineStyle = 0, False, True)
        picRealYNegative3.Visible = IIf(setData.lineRealYNegative.lineStyle = 0, False, True)
        picRealYNegative4.Visible = IIf(setData.lineRealYNegative.lineStyle = 0, False, True)

        ' The grid and data-interval swatches follow the same lineStyle rule.
        picGridLine1.Visible = IIf(setData.lineGrid.lineStyle = 0, False, True)
        picGridLine2.Visible = IIf(setData.lineGrid.lineStyle = 0, False, True)
        picGridLine3.Visible = IIf(setData.lineGrid.lineStyle = 0, False, True)
        picGridLine4.Visible = IIf(setData.lineGrid.lineStyle = 0, False, True)

        picDataIntervalLine1.Visible = IIf(setData.lineDataInterval.lineStyle = 0, False, True)
        picDataIntervalLine2.Visible = IIf(setData.lineDataInterval.lineStyle = 0, False, True)
        picDataIntervalLine3.Visible = IIf(setData.lineDataInterval.lineStyle = 0, False, True)
        picDataIntervalLine4.Visible = IIf(setData.lineDataInterval.lineStyle = 0, False, True)
    End Sub

    ''' <summary>
    '''  キャリブレーションデータの初期化
    ''' </summary>
    ''' <param name="dataNo">データ登録番号</param>
    Private Sub InitCalibData(ByVal dataNo As Integer)
        ' Zeroing all six parameters makes the paint handlers treat this slot as having no data,
        ' so it disappears from both previews. The derived values are zeroed as well to match.
        para(dataNo).calibParaA = 0.0
        para(dataNo).calibParaB = 0.0
        para(dataNo).calibParaC = 0.0
        para(dataNo).calibParaD = 0.0
        para(dataNo).calibParaE = 0.0
        para(dataNo).calibParaF = 0.0
        para(dataNo).scaleX = 0.0
        para(dataNo).scaleY = 0.0
        para(dataNo).centerX = 0.0
        para(dataNo).centerY = 0.0
        para(dataNo).angleX = 0.0
        para(dataNo).angleY = 0.0
        para(dataNo).angleXY = 0.0
    End Sub

    ''' <summary>
    ''' 表示設定の初期化
    ''' </summary>
    Private Sub InitDispSetting()
        ' Resets the view's origin and magnification on the separate setting structure; setData is
        ' not touched.
        setting.originX = 0
        setting.originY = 0
        setting.ratio = 1
    End Sub

    ''' <summary>
    '''  指定ファイルに設定データの書き込み
    ''' </summary>
    ''' <param name="filename">設定ファイル名</param>
    ''' <param name="section">セクション名</param>
    ''' <param name="key">キー名</param>
    ''' <param name="data">データ内容</param>
    ''' <param name="successFlg">成功フラグ</param>
    Private Sub SetSettingData(ByVal filename As String, ByVal section As String, _
                         ByVal key As String, ByVal data As String, _
                         ByRef successFlg As Integer)
        ' The flag acts as a latch. Once any earlier write has failed, every later call does
        ' nothing, so the caller only checks once after the whole batch.
        If (successFlg <> 0) Then
            Exit Sub
        End If

        ' Only a -1 result from SetProfileData counts as failure; any other return value is
        ' treated as success.
        If SetProfileData(filename, section, key, data) = -1 Then
            successFlg = -1
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' 内部データのファイルへの保存
    ''' </summary>
    ''' <param name="fileName">ファイル名</param>
    Private Sub SaveProfileData(ByVal fileName As String)
        ' One flag is threaded through every SetSettingData call below, so the first failed write
        ' suppresses the rest.
        Dim bSuccess As Integer = 0

        ' バージョン情報
        SetSettingData(fileName, "VersionInfo", "Version", "1.03", bSuccess)
        ' 表示データ No
        SetSettingData(fileName, "DisplaySetting", "DispDataNo", setData.dispDataNo.ToString, bSuccess)

        ' Per-slot keys carry the slot number as a suffix. For example, slot 3 writes UnitNo3,
        ' DataNo3 and DispData3 in DisplaySetting.
        For i As Integer = 0 To 7
            ' データ種類
            SetSettingData(fileName, "DisplaySetting", "UnitNo" & i.ToString, para(i).unitNo.ToString, bSuccess)
            SetSettingData(fileName, "DisplaySetting", "DataNo" & i.ToString, para(i).dataNo.ToString, bSuccess)
            SetSettingData(fileName, "DisplaySetting", "DispData" & i.ToString, para(i).dispFlag.ToString, bSuccess)
        Next

        ' グリッド表示
        SetSettingData(fileName, "DisplaySetting", "GridLine", setData.gridLineFlag.ToString, bSuccess)
        ' 目盛間隔
        SetSettingData(fileName, "DisplaySetting", "Interval", setData.gridInterval.ToString, bSuccess)
        ' データ表示ポイント
        SetSettingData(fileName, "DisplayPoint", "DispPoint", setData.dispPointFlg.ToString, bSuccess)
        ' 校正用 X軸
        SetSettingData(fileName, "DisplayPoint", "CalibXaxis", setData.calibXaxis.ToString, bSuccess)
        ' 校正用 Y軸
        SetSettingData(fileName, "DisplayPoint", "CalibYaxis", setData.calibYaxis.ToString, bSuccess)
        ' 座標表示間隔データ番号
        SetSettingData(fileName, "DataInterval", "CoordSystemNo1", setData.coordSystemNo1.ToString, bSuccess)
        SetSettingData(fileName, "DataInterval", "CoordSystemNo2", setData.coordSystemNo2.ToString, bSuccess)

        ' 表示サイズ
        SetSettingData(fileName, "DisplaySize", "Width", setData.dispWidth.ToString, bSuccess)
        ' 基準軸
        SetSettingData(fileName, "DisplayPosition", "BaseAxis", setData.baseAxis.ToString, bSuccess)
        ' 方向
        SetSettingData(fileName, "DisplayPosition", "Direction", setData.direction.ToString, bSuccess)
        ' 回転角度
        SetSettingData(fileName, "DisplayPosition", "RotPolar", setData.rotPolar.ToString, bSuccess)

        '-------------------------------------------------------------------------------
        ' ライン設定関連
        '-------------------------------------------------------------------------------
        ' CameraAxisX -----------------------------------------------------------------
        ' 種類
        SetSettingData(fileName, "CameraAxisX", "LineStyle", setData.lineCameraX.lineStyle.ToString, bSuccess)
        ' 幅
        SetSettingData(fileName, "CameraAxisX", "LineWidth", setData.lineCameraX.lineWidth.ToString, bSuccess)
        ' 色
        SetSettingData(fileName, "CameraAxisX", "LineColor", setData.lineCameraX.lineColor.ToString, bSuccess)
        ' Colours are stored twice: as the lineColor value and as explicit R, G and B components.
        ' RefreshDispSetting builds the swatch colours from the components.
        SetSettingData(fileName, "CameraAxisX", "LineColorR", setData.lineCameraX.R.ToString, bSuccess)
        SetSettingData(fileName, "CameraAxisX", "LineColorG", setData.lineCameraX.G.ToString, bSuccess)
        SetSettingData(fileName, "CameraAxisX", "LineColorB", setData.lineCameraX.B.ToString, bSuccess)

        ' CameraAxisY -----------------------------------------------------------------
        ' 種類
        SetSettingData(fileName, "CameraAxisY", "LineStyle", setData.lineCameraY.lineStyle.ToString, bSuccess)
        ' 幅
        SetSettingData(fileName, "CameraAxisY", "LineWidth", setData.lineCameraY.lineWidth.ToString, bSuccess)
        ' 色
        SetSettingData(fileName, "CameraAxisY", "LineColor", setData.lineCameraY.lineColor.ToString, bSuccess)
        SetSettingData(fileName, "CameraAxisY", "LineColorR", setData.lineCameraY.R.ToString, bSuccess)
        SetSettingData(fileName, "CameraAxisY", "LineColorG", setData.lineCameraY.G.ToString, bSuccess)
        SetSettingData(fileName, "CameraAxisY", "LineColorB", setData.lineCameraY.B.ToString, bSuccess)

        ' Calibration AxisX Positive --------------------------------------------------
        ' 種類
        SetSettingData(fileName, "CalibrationAxisXP", "LineStyle", setData.lineRealXPositive.lineStyle.ToString, bSuccess)
        ' 幅
        SetSettingData(fileName, "CalibrationAxisXP", "LineWidth", setData.lineRealXPositive.lineWidth.ToString, bSuccess)
        ' 色
        SetSettingData(fileName, "CalibrationAxisXP", "LineColor", setData.lineRealXPositive.lineColor.ToString, bSuccess)
        SetSettingData(fileName, "CalibrationAxisXP", "LineColorR", setData.lineRealXPositive.R.ToString, bSuccess)
        SetSettingData(fileName, "CalibrationAxisXP", "LineColorG", setData.lineRealXPositive.G.ToString, bSuccess)
        SetSettingData(fileName, "CalibrationAxisXP", "LineColorB", setData.lineRealXPositive.B.ToString, bSuccess)

        ' Calibration AxisX Negative --------------------------------------------------
        ' 種類
        SetSettingData(fileName, "CalibrationAxisXN", "LineStyle", setData.lineRealXNegative.lineStyle.ToString, bSuccess)
        ' 幅
        SetSettingData(fileName, "CalibrationAxisXN", "LineWidth", setData.lineRealXNegative.lineWidth.ToString, bSuccess)
        ' 色
        SetSettingData(fileName, "CalibrationAxisXN", "LineColor", setData.lineRealXNegative.lineColor.ToString, bSuccess)
        SetSettingData(fileName, "CalibrationAxisXN", "LineColorR", setData.lineRealXNegative.R.ToString, bSuccess)
        SetSettingData(fileName, "CalibrationAxisXN", "LineColorG", setData.lineRealXNegative.G.ToString, bSuccess)
        SetSettingData(fileName, "CalibrationAxisXN", "LineColorB", setData.lineRealXNegative.B.ToString, bSuccess)

        ' Calibration AxisY Positive --------------------------------------------------
        ' 種類
        SetSettingData(fileName, "CalibrationAxisYP", "LineStyle", setData.lineRealYPositive.lineStyle.ToString, bSuccess)
        ' 幅
        SetSettingData(fileName, "CalibrationAxisYP", "LineWidth", setData.lineRealYPositive.lineWidth.ToString, bSuccess)
        ' 色
        SetSettingData(fileName, "CalibrationAxisYP", "LineColor", setData.lineRealYPositive.lineColor.ToString, bSuccess)
        SetSettingData(fileName, "CalibrationAxisYP", "LineColorR", setData.lineRealYPositive.R.ToString, bSuccess)
        SetSettingData(fileName, "CalibrationAxisYP", "LineColorG", setData.lineRealYPositive.G.ToString, bSuccess)
        SetSettingData(fileName, "CalibrationAxisYP", "LineColorB", setData.lineRealYPositive.B.ToString, bSuccess)

        ' Calibration AxisY Negative --------------------------------------------------
        ' 種類
        SetSettingData(fileName, "CalibrationAxisYN", "LineStyle", setData.lineRealYNegative.lineStyle.ToString, bSuccess)
        ' 幅
        SetSettingData(fileName, "CalibrationAxisYN", "LineWidth", setData.lineRealYNegative.lineWidth.ToString, bSuccess)
        ' 色
        SetSettingData(fileName, "CalibrationAxisYN", "LineColor", setData.lineRealYNegative.lineColor.ToString, bSuccess)
        SetSettingData(fileName, "CalibrationAxisYN", "LineColorR", setData.lineRealYNegative.R.ToString, bSuccess)
        SetSettingData(fileName, "CalibrationAxisYN", "LineColorG", setData.lineRealYNegative.G.ToString, bSuccess)
        SetSettingData(fileName, "CalibrationAxisYN", "LineColorB", setData.lineRealYNegative.B.ToString, bSuccess)

        ' Grid Line ------------------------------------------------------------------
        ' 種類
        SetSettingData(fileName, "GridLine", "LineStyle", setData.lineGrid.lineStyle.ToString, bSuccess)
        ' 幅
        SetSettingData(fileName, "GridLine", "LineWidth", setData.lineGrid.lineWidth.ToString, bSuccess)
        ' 色
        SetSettingData(fileName, "GridLine", "LineColor", setData.lineGrid.lineColor.ToString, bSuccess)
        SetSettingData(fileName, "GridLine", "LineColorR", setData.lineGrid.R.ToString, bSuccess)
        SetSettingData(fileName, "GridLine", "LineColorG", setData.lineGrid.G.ToString, bSuccess)
        SetSettingData(fileName, "GridLine", "LineColorB", setData.lineGrid.B.ToString, bSuccess)

        ' DataInterval Line ------------------------------------------------------------------
        ' 種類
        SetSettingData(fileName, "DataIntervalLine", "LineStyle", setData.lineDataInterval.lineStyle.ToString, bSuccess)
        ' 幅
        SetSettingData(fileName, "DataIntervalLine", "LineWidth", setData.lineDataInterval.lineWidth.ToString, bSuccess)
        ' 色
        SetSettingData(fileName, "DataIntervalLine", "LineColor", setData.lineDataInterval.lineColor.ToString, bSuccess)
        SetSettingData(fileName, "DataIntervalLine", "LineColorR", setData.lineDataInterval.R.ToString, bSuccess)
        SetSettingData(fileName, "DataIntervalLine", "LineColorG", setData.lineDataInterval.G.ToString, bSuccess)
        SetSettingData(fileName, "DataIntervalLine", "LineColorB", setData.lineDataInterval.B.ToString, bSuccess)

        ' 参照ユニット情報 ---------------------------------------------------------
        Dim strRefUnitInfo As String = ""
        ' Builds the ReferenceUnit value in the same "ident_type_num" entries joined by ";" that
        ' InitSetupData splits apart, so a saved value can be parsed the same way.
        Dim dataArray() As String
        ReDim dataArray(4)

        ' 保存用データを作成する
        dataArray(0) = refUnitArray(0).itemIdent
        ' The first entry has no leading separator. For example, itemIdent "P", dataType 2 and
        ' dataNum 3 give "P_2_3". refUnitArray must hold at least one element, or index 0 throws.
        dataArray(1) = "_"
        dataArray(2) = refUnitArray(0).dataType.ToString
        dataArray(3) = "_"
        dataArray(4) = refUnitArray(0).dataNum.ToString
        strRefUnitInfo = dataArray(0) & dataArray(1) & dataArray(2) & dataArray(3) & dataArray(4)

        ' Each further entry is appended after a ";". For example, a second entry "Q",1,0 turns
        ' "P_2_3" into "P_2_3;Q_1_0".
        For i As Integer = 1 To refUnitArray.Length - 1
            ' The array is reallocated on every pass. Element 0 carries the text accumulated so
            ' far, so nothing from the previous pass is lost.
            ReDim dataArray(6)
            dataArray(0) = strRefUnitInfo
            dataArray(1) = ";"
            dataArray(2) = refUnitArray(i).itemIdent
            dataArray(3) = "_"
            dataArray(4) = refUnitArray(i).dataType.ToString
            dataArray(5) = "_"
            dataArray(6) = refUnitArray(i).dataNum.ToString
            strRefUnitInfo = dataArray(0) & dataArray(1) & dataArray(2) & dataArray(3) & dataArray(4) & dataArray(5) & dataArray(6)
        Next

        ' キャリブラインで使用したデータ項目
        SetSettingData(fileName, "ReferenceUnit", "type", strRefUnitInfo, bSuccess)

        ' Failure is reported only through the exceptRet field after every write has been
        ' attempted. On success exceptRet is left as it was, so callers must reset it themselves.
        If bSuccess <> 0 Then
            exceptRet = EXCEPTION_RETURN.FAILED
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' フォルダのファイルパスの有無を確認
    ''' </summary>
    ''' <param name="folderPath">フォルダのファイルパス</param>
    ''' <returns>無し：False、有り：True</returns>
    Friend Function CheckFolderPath(ByVal folderPath As String) As Boolean
        Dim ret As Boolean = True
        ' An empty path returns False without checking the disk. Any other path returns the
        ' IsExistDirectory result.
        If folderPath = "" Then
            Return False ' 空文字ならファイルが無い場合と同じ扱い
        Else
            If IsExistDirectory(folderPath) Then
                Return True
            Else
                Return False
            End If
        End If

    End Function

    ''' <summary>
    ''' ファイル保存処理
    ''' </summary>
    ''' <returns>0（正常終了）／1（中断）</returns>
    Private Function FileSaveProcess() As Integer

        ' すでに存在しない場合は上書き確定後
        If checkRet <> CONFIRM_RETURN.CANCEL Then
            ' 上書き確認処理
            checkRet = CheckFile(SaveFileName)
        End If

        ' 上書き確認の結果に応じて分岐
        Select Case checkRet
            ' YES comes either from the dialog or from CheckFile when the file does not exist yet.
            ' Both lead to a full write of the profile.
            Case CONFIRM_RETURN.YES
                ' プロファイルへの書き込み処理
                SaveProfileData(SaveFileName)

            ' CANCEL returns 1. Because checkRet is a field, a CANCEL left from an earlier call
            ' skips the prompt above and cancels again until checkRet is reset elsewhere.
            Case CONFIRM_RETURN.CANCEL
                Return 1
        End Select

        ' NO, and any other result, reaches here without writing and returns 0, the same as a
        ' completed save. A failed write inside SaveProfileData also returns 0 and is visible only
        ' through exceptRet.
        Return 0      ' 保存処理が完了した場合に抜ける

    End Function

    ''' <summary>
    ''' 指定ファイルの上書きを確認
    ''' </summary>
    ''' <param name="fileName">ファイル名</param>
    Private Function CheckFile(ByVal fileName As String) As CONFIRM_RETURN
        ' ファイルの有無を確認
        If IsExistFile(fileName) Then
            ' ファイルがある場合はダイアログを表示して処理を選択させる
            Dim msgTitle As String = GetText("SaveOverwriteTitle")
            ' The message is the quoted file name followed by two localized lines, separated by a
            ' CRLF.
            Dim msgText As String
            msgText = """" & fileName & """" & GetText("SaveOverwriteConfirm1") & vbCrLf & GetText("SaveOverwriteConfirm2")
            ' The dialog offers yes, no and cancel. Its DialogResult is passed straight back to
            ' the caller.
            Dim btnSelect As Windows.Forms.DialogResult = ShowMsg(msgTitle, _
                                                               msgText, _
                                                               ConfirmForm.BUTTON_TYPE.YES_NO_CANCEL, _
                                                               False)
            ' The cast keeps the numeric value, so CONFIRM_RETURN members must equal the matching
            ' DialogResult numbers for FileSaveProcess to branch correctly.
            Return CType(btnSelect, CONFIRM_RETURN)     ' 戻り値を返して処理を分岐させる
        Else
            ' もともと存在しない場合は確認する必要なし
            Return CONFIRM_RETURN.YES       ' ダミーのYESを返す
        End If
    End Function

    ''' <summary>
    ''' ファイルのロードを行う。（プロファイル）
    ''' </summary>
    ''' <returns>0（正常終了）／1（中断）</returns>
    Private Function FileLoadProcess() As Integer
        ' Holds the LoadProfileData result, where zero means success.
        Dim ret As Integer = 0

        ' プロファイル対応　ファイルロードに移行
        ret = LoadProfileData(LoadFileName)
        ' Any nonzero load result is recorded in exceptRet. The function still returns 0, so
        ' callers detect failure only through exceptRet, never through the return value.
        If ret <> 0 Then
            exceptRet = EXCEPTION_RETURN.FAILED
            Return 0
        End If

        Return 0
    End Function

    ''' <summary>
    ''' 設定画面内の各種データの初期化
    ''' </summary>
    Private Sub InitSetupData()
        ' Resets all setup values to defaults. refUnitArray is rebuilt from the localized
        ' ReferUnit text.
        Dim i As Integer
        Dim refString As String = GetText("ReferUnit")
        setData.dispDataNo = 0
        ' unitNo -1 marks a slot as having no unit, which makes both paint handlers skip it.
        ' dispFlag 1 means the slot is shown on the overlay tab once it has data.
        For i = 0 To 7
            para(i).unitNo = -1
            para(i).dataNo = 0
            para(i).dispFlag = 1
        Next
        setData.dispPointFlg = 0
        setData.gridLineFlag = 0
        ' The defaults are a grid interval of 50 and a display width of 640, with no rotation
        ' (baseAxis, direction and rotPolar all 0).
        setData.gridInterval = 50.0
        setData.dispWidth = 640.0
        setData.baseAxis = 0
        setData.direction = 0
        setData.rotPolar = 0.0
        ' The defaults give each line entry width 1 and lineColor 2 plus its own R,G,B components.
        ' Only the two negative calibration axes get lineStyle 1.
        setData.lineCameraX.lineStyle = 0
        setData.lineCameraX.lineWidth = 1
        setData.lineCameraX.lineColor = 2
        setData.lineCameraX.R = 255
        setData.lineCameraX.G = 128
        setData.lineCameraX.B = 192
        setData.lineCameraY.lineStyle = 0
        setData.lineCameraY.lineWidth = 1
        setData.lineCameraY.lineColor = 2
        setData.lineCameraY.R = 255
        setData.lineCameraY.G = 128
        setData.lineCameraY.B = 64
        setData.lineRealXPositive.lineStyle = 0
        setData.lineRealXPositive.lineWidth = 1
        setData.lineRealXPositive.lineColor = 2
        setData.lineRealXPositive.R = 0
        setData.lineRealXPositive.G = 0
        setData.lineRealXPositive.B = 255
        setData.lineRealXNegative.lineStyle = 1
        setData.lineRealXNegative.lineWidth = 1
        setData.lineRealXNegative.lineColor = 2
        setData.lineRealXNegative.R = 0
        setData.lineRealXNegative.G = 0
        setData.lineRealXNegative.B = 255
        setData.lineRealYPositive.lineStyle = 0
        setData.lineRealYPositive.lineWidth = 1
        setData.lineRealYPositive.lineColor = 2
        setData.lineRealYPositive.R = 0
        setData.lineRealYPositive.G = 255
        setData.lineRealYPositive.B = 0
        setData.lineRealYNegative.lineStyle = 1
        setData.lineRealYNegative.lineWidth = 1
        setData.lineRealYNegative.lineColor = 2
        setData.lineRealYNegative.R = 0
        setData.lineRealYNegative.G = 255
        setData.lineRealYNegative.B = 0
        setData.lineGrid.lineStyle = 0
        setData.lineGrid.lineWidth = 1
        setData.lineGrid.lineColor = 2
        setData.lineGrid.R = 128
        setData.lineGrid.G = 128
        setData.lineGrid.B = 128
        setData.lineDataInterval.lineStyle = 0
        setData.lineDataInterval.lineWidth = 1
        setData.lineDataInterval.lineColor = 2
        setData.lineDataInterval.R = 0
        setData.lineDataInterval.G = 192
        setData.lineDataInterval.B = 255

        ' The ReferUnit text uses the same "ident_type_num;..." format that SaveProfileData
        ' writes.
        Dim refSplit() As String
        Dim refNum() As String
        ' Each ";" part becomes one refUnitArray element. A part with fewer than three "_" fields
        ' throws on refNum(1) or refNum(2), and CInt throws on non-numeric type or number fields.
        refSplit = Split(refString, ";")

        ' The array is sized to the number of ";"-separated parts, replacing whatever it held
        ' before.
        ReDim refUnitArray(refSplit.Length - 1)

        For i = 0 To refSplit.Length - 1
            refNum = Split(refSplit(i), "_")
            refUnitArray(i).itemIdent = refNum(0)
            refUnitArray(i).dataType = CInt(refNum(1))
            refUnitArray(i).dataNum = CInt(refNum(2))
        Next

    End Sub

    ''' <summary>
    ''' Redraws the main preview by clearing it to white and then drawing according to the selected
    ''' tab. Tab 0 shows one selected slot; tab 1 overlays every flagged slot and the interval
    ''' display. The cross is drawn last when enabled.
    ''' </summary>
    Private Sub pnlMain_Paint(ByVal sender As Object, _
                              ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlMain.Paint
        ' The spin control's value indexes para directly, so it must stay within 0..7.
        Dim index As Integer = valDispDataNo.Value      ' 表示データ番号
        Dim i As Integer                                ' 汎用
        Dim tab As Integer = tabControl.SelectedIndex   ' 選択中のタブ
        Dim brush As New SolidBrush(Color.White)

        ' 描画範囲初期化
        e.Graphics.FillRectangle(brush, 0, 0, pnlMain.Width, pnlMain.Height)
        ' The brush is only needed for the background fill, so it is disposed straight away.
        brush.Dispose()

        If tab = 0 Then
            ' A slot is drawn only when it has a unit and at least one of its six parameters is
            ' nonzero. InitCalibData's all-zero state therefore hides it.
            If para(index).unitNo <> -1 Then
                ' 選択データの取得データがある場合は描画する
                If Not (para(index).calibParaA = 0.0 And _
                        para(index).calibParaB = 0.0 And _
                        para(index).calibParaC = 0.0 And _
                        para(index).calibParaD = 0.0 And _
                        para(index).calibParaE = 0.0 And _
                        para(index).calibParaF = 0.0) Then
                    ' 選択中のデータをプレビュー範囲に描画
                    DrawCalibData(sender, e, index)
                    ' 取得データを描画
                    DrawCameraData(sender, e, index)
                End If
            End If
        ElseIf tab = 1 Then
            ' marker ensures DrawCalibData runs only for the first qualifying slot, while
            ' DrawCameraData runs for every qualifying slot.
            Dim marker As Integer = 0

            For i = 0 To 7
                ' 表示フラグがありで、キャリブパラメータがある場合は描画する
                If para(i).dispFlag = 1 AndAlso _
                    (Not (para(i).unitNo = -1) And _
                     Not (para(i).calibParaA = 0.0 And _
                          para(i).calibParaB = 0.0 And _
                          para(i).calibParaC = 0.0 And _
                          para(i).calibParaD = 0.0 And _
                          para(i).calibParaE = 0.0 And _
                          para(i).calibParaF = 0.0)) Then
                    ' For example, with slots 2 and 5 qualifying, the calibration drawing comes
                    ' from slot 2 only, and camera data is drawn for both 2 and 5.
                    If marker = 0 Then
                        DrawCalibData(sender, e, i)
                        marker = 1
                    End If
                    DrawCameraData(sender, e, i)
                End If
            Next

            ' 間隔表示を描画する
            Dim dataNo1 As Integer = ValCPIntervalDataNo1.Value
            ' The two data numbers chosen in the interval controls are passed to DispDataInterval,
            ' which runs on tab 1 even when no slot qualified.
            Dim dataNo2 As Integer = ValCPIntervalDataNo2.Value
            DispDataInterval(sender, e, dataNo1, dataNo2)
        End If

        ' 表示ポイント
        If setData.dispPointFlg = 1 Then
            ' DrawCross runs after all data drawing, so it is painted on top.
            DrawCross(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Repeats the main panel's drawing sequence on the zoom panel. The only difference is that
    ''' DrawFrame runs after the data and before the cross.
    ''' </summary>
    Private Sub pnlZoom_Paint(ByVal sender As Object, _
                              ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlZoom.Paint
        ' The same 0..7 range applies, since this value indexes para.
        Dim index As Integer = valDispDataNo.Value      ' 表示データ番号
        Dim i As Integer                                ' 汎用
        Dim tab As Integer = tabControl.SelectedIndex   ' 選択中のタブ
        Dim brush As New SolidBrush(Color.White)

        ' 描画範囲初期化
        e.Graphics.FillRectangle(brush, 0, 0, pnlZoom.Width, pnlZoom.Height)
        brush.Dispose()

        If tab = 0 Then
            If para(index).unitNo <> -1 Then
                ' 選択データの取得データがある場合は描画する
                If Not (para(index).calibParaA = 0.0 And _
                        para(index).calibParaB = 0.0 And _
                        para(index).calibParaC = 0.0 And _
                        para(index).calibParaD = 0.0 And _
                        para(index).calibParaE = 0.0 And _
                        para(index).calibParaF = 0.0) Then
                    ' 選択中のデータをプレビュー範囲に描画
                    DrawCalibData(sender, e, index)
                    ' 取得データを描画
                    DrawCameraData(sender, e, index)
                End If
            End If
        ElseIf tab = 1 Then
            Dim marker As Integer = 0

            For i = 0 To 7
                ' 表示フラグがありで、キャリブパラメータがある場合は描画する
                If para(i).dispFlag = 1 AndAlso _
                    (Not (para(i).unitNo = -1) And _
                     Not (para(i).calibParaA = 0.0 And _
                          para(i).calibParaB = 0.0 And _
                          para(i).calibParaC = 0.0 And _
                          para(i).calibParaD = 0.0 And _
                          para(i).calibParaE = 0.0 And _
                          para(i).calibParaF = 0.0)) Then
                    ' As in pnlMain_Paint, only the first qualifying slot gets the calibration
                    ' drawing.
                    If marker = 0 Then
                        DrawCalibData(sender, e, i)
                        marker = 1
                    End If
                    DrawCameraData(sender, e, i)
                End If
            Next

            ' 間隔表示を描画する
            Dim dataNo1 As Integer = ValCPIntervalDataNo1.Value
            Dim dataNo2 As Integer = ValCPIntervalDataNo2.Value
            ' The interval display uses the same two control values as on the main panel.
            DispDataInterval(sender, e, dataNo1, dataNo2)
        End If

        ' フレームを描画する
        DrawFrame(e)

        ' 表示ポイント
        If setData.dispPointFlg = 1 Then
            ' The cross is drawn after the frame, so it stays visible above it.
            DrawCross(sender, e)
        End If
    End Sub

End Class
