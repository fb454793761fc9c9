' Lets the user edit the four UVWR stage axes (U, V, W, R) and the rotation centre, either as X/Y
' coordinates or as distance and angle. Each handler writes one value through SetUnitData. A
' nonzero result shows an error and calls RestoreParameter. Otherwise the handler reads back the
' paired values from UnitDataN and shows them in the other group's controls. It then updates the
' "BackUp" keys: all of them through UVWRParameterSave when sameFlag is 1, or only the keys this
' edit touched. It always finishes with BackupParameter. UpdateTargetData enables only one of
' grpCoordinateSet and grpDirectSet, so pushing values into the other group's controls reaches
' handlers that exit at their first check.
Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region "タブ「データ設定」"
    '7ステージ分岐
    '座標指定・方向設定
    '座標指定
    '方向・距離設定
#End Region


#Region "タブ「詳細設定」"
    '軸T
    '軸L
#End Region

#Region "値入力範囲のﾌｨｰﾙﾄﾞ定数"

    ' MAXMOVEANGLERANGE and MINMOVEANGLERANGE are declared once, in NormalForm.vb.

#End Region

#Region "[タブ：データ設定]変数の宣言"
#End Region

#Region "【タブ共通】イベント・コントロール全般"


    ''' <summary>
    ''' Handles both V coordinate boxes; sender tells X from Y, and every other branch in the method
    ''' uses that same test. The W, R and rotation-centre handlers below follow the same sequence,
    ''' differing only in keys, controls and how many derived values they refresh.
    ''' </summary>
    Private Sub numVX_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numVX.ValueChanged, numVY.ValueChanged
        'アクティブでないとき
        If Not grpCoordinateSet.Enabled Then
            ' The direct-set handlers assign to numVX/numVY while this group is disabled, so this
            ' early exit is what keeps those writes from calling SetUnitData again and bouncing
            ' between the two groups.
            Exit Sub
        End If

        Dim ret As Integer
        ' Any sender other than numVX is treated as numVY, which holds because this method handles
        ' only those two controls.
        If sender.Equals(numVX) Then
            'VのX座標が変更された時
            If return_Flag = 1 Then
                ' When return_Flag is 1 the stored "BackUp" value is written instead of the
                ' control's current value, so the data and the values derived from it come from
                ' the last snapshot rather than from what is displayed.
                ret = SetUnitData("axisPosXV", UnitDataN("axisPosXVBackUp"))
            Else
                ret = SetUnitData("axisPosXV", numVX.Value)
            End If
        Else
            'VのY座標が変更された時
            If return_Flag = 1 Then
                ret = SetUnitData("axisPosYV", UnitDataN("axisPosYVBackUp"))
            Else
                ret = SetUnitData("axisPosYV", numVY.Value)
            End If
        End If
        'ﾀﾞｲｱﾛｸﾞ表示
        If ret <> 0 Then
            ' A nonzero return from SetUnitData is the only failure signal used here. Message1 and
            ' Message2 are joined with a line break. RestoreParameter then runs and the method
            ' exits before any backup key or the BackupParameter state is touched.
            FZ_CustomControl.MessageDialog.Show(GetText("Message1") & vbCrLf & GetText("Message2"), GetText("MsgboxTitleError"), MessageBoxButtons.OK)
            'Return1
            RestoreParameter()
            Exit Sub
        End If

        '再計算結果を書き込む
        numR2.Value = UnitDataN("axisDistV")
        numTH2.Value = UnitDataN("axisAngleV")

        ' sameFlag = 1 snapshots every axis via UVWRParameterSave, which also hides the changed
        ' marker and disables the return button. Any other value refreshes only the edited
        ' coordinate's backup and the two derived V values.
        If sameFlag = 1 Then
            '再計算するReturn時にはパラメータ保存
            UVWRParameterSave()
        Else
            ' 変更前のバックアップ保持
            If sender.Equals(numVX) Then
                'VのX座標
                UnitDataN("axisPosXVBackUp") = UnitDataN("axisPosXV")
            Else
                ' VのY座標
                UnitDataN("axisPosYVBackUp") = UnitDataN("axisPosYV")
            End If

            ' Distance and angle backups are refreshed in both the X and the Y case, because
            ' changing either coordinate changes both derived values. Example: moving V from (3,4)
            ' to (6,4) changes the distance and also the angle.
            UnitDataN("axisDistVBackUp") = UnitDataN("axisDistV")
            UnitDataN("axisAngleVBackUp") = UnitDataN("axisAngleV")
        End If
        ' BackupParameter runs on both branches of the sameFlag test, but never on the error path
        ' above.
        BackupParameter()
    End Sub
    ''' <summary>
    ''' Mirrors the V handler for the W coordinates; results are shown in numR3/numTH3, the third
    ''' distance/angle pair.
    ''' </summary>
    Private Sub numWX_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numWX.ValueChanged, numWY.ValueChanged
        'アクティブでないとき
        If Not grpCoordinateSet.Enabled Then
            Exit Sub
        End If

        Dim ret As Integer
        If sender.Equals(numWX) Then
            'WのX座標が変更された時
            If return_Flag = 1 Then
                ret = SetUnitData("axisPosXW", UnitDataN("axisPosXWBackUp"))
            Else
                ret = SetUnitData("axisPosXW", numWX.Value)
            End If
        Else
            'WのY座標が変更された時
            If return_Flag = 1 Then
                ret = SetUnitData("axisPosYW", UnitDataN("axisPosYWBackUp"))
            Else
                ret = SetUnitData("axisPosYW", numWY.Value)
            End If
        End If

        'ﾀﾞｲｱﾛｸﾞ表示
        If ret <> 0 Then
            ' Same error path as the V handler: message, RestoreParameter, then exit with backups
            ' unchanged.
            FZ_CustomControl.MessageDialog.Show(GetText("Message1") & vbCrLf & GetText("Message2"), GetText("MsgboxTitleError"), MessageBoxButtons.OK)
            'Return1
            RestoreParameter()
            Exit Sub
        End If

        '再計算結果を書き込む
        numR3.Value = UnitDataN("axisDistW")
        numTH3.Value = UnitDataN("axisAngleW")

        ' Same split as in the V handler: a full snapshot when sameFlag is 1, otherwise only the
        ' edited W coordinate plus both derived W values.
        If sameFlag = 1 Then
            '再計算するReturn時にはパラメータ保存
            UVWRParameterSave()
        Else
            ' 変更前のバックアップ保持
            If sender.Equals(numWX) Then
                'WのX座標
                UnitDataN("axisPosXWBackUp") = UnitDataN("axisPosXW")
            Else
                'WのY座標
                UnitDataN("axisPosYWBackUp") = UnitDataN("axisPosYW")
            End If

            'W距離・角度
            UnitDataN("axisDistWBackUp") = UnitDataN("axisDistW")
            UnitDataN("axisAngleWBackUp") = UnitDataN("axisAngleW")
        End If
        BackupParameter()


    End Sub
    ''' <summary>
    ''' Mirrors the V handler for the R coordinates, with numR4/numTH4 as the paired distance/angle
    ''' controls.
    ''' </summary>
    Private Sub numRX_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numRX.ValueChanged, numRY.ValueChanged
        'アクティブでないとき
        If Not grpCoordinateSet.Enabled Then
            Exit Sub
        End If
        Dim ret As Integer
        If sender.Equals(numRX) Then
            'RのX座標が変更された時
            If return_Flag = 1 Then
                ' With return_Flag = 1 the R coordinate comes from its "BackUp" key, not from
                ' numRX.
                ret = SetUnitData("axisPosXR", UnitDataN("axisPosXRBackUp"))
            Else
                ret = SetUnitData("axisPosXR", numRX.Value)
            End If
        Else
            'RのY座標が変更された時
            If return_Flag = 1 Then
                ret = SetUnitData("axisPosYR", UnitDataN("axisPosYRBackUp"))
            Else
                ret = SetUnitData("axisPosYR", numRY.Value)
            End If
        End If

        'ﾀﾞｲｱﾛｸﾞ表示
        If ret <> 0 Then
            FZ_CustomControl.MessageDialog.Show(GetText("Message1") & vbCrLf & GetText("Message2"), GetText("MsgboxTitleError"), MessageBoxButtons.OK)
            'Return1
            RestoreParameter()
            Exit Sub
        End If

        '再計算結果を書き込む
        numR4.Value = UnitDataN("axisDistR")
        numTH4.Value = UnitDataN("axisAngleR")

        ' A full snapshot when sameFlag is 1; otherwise the edited R coordinate and both derived R
        ' values are backed up.
        If sameFlag = 1 Then
            '再計算するReturn時にはパラメータ保存
            UVWRParameterSave()
        Else
            ' 変更前のバックアップ保持
            If sender.Equals(numRX) Then
                'RのX座標
                UnitDataN("axisPosXRBackUp") = UnitDataN("axisPosXR")
            Else
                'RのY座標
                UnitDataN("axisPosYRBackUp") = UnitDataN("axisPosYR")
            End If
            'R距離・角度
            UnitDataN("axisDistRBackUp") = UnitDataN("axisDistR")
            UnitDataN("axisAngleRBackUp") = UnitDataN("axisAngleR")
        End If
        BackupParameter()

    End Sub
    ''' <summary>
    ''' Handles the rotation-centre boxes. Unlike the axis handlers, one change here refreshes the
    ''' distance and angle of all four axes.
    ''' </summary>
    Private Sub numRotCenterX_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numRotCenterX.ValueChanged, numRotCenterY.ValueChanged
        Dim machineType As Integer
        machineType = CInt(UnitDataN("machineType"))
        'アクティブでないとき
        If Not grpCoordinateSet.Enabled Then
            Exit Sub
        End If

        Dim ret As Integer
        ' As in the other handlers, any sender other than numRotCenterX is taken to be
        ' numRotCenterY.
        If sender.Equals(numRotCenterX) Then
            'θ回転中心のX座標が変更された時
            If return_Flag = 1 Then
                ' With return_Flag = 1 the centre coordinate is rewritten from its "BackUp" key.
                ret = SetUnitData("stageRotPosX", UnitDataN("stageRotPosXBackUp"))
            Else
                ret = SetUnitData("stageRotPosX", numRotCenterX.Value)
            End If
        Else
            'θ回転中心のY座標が変更された時
            If return_Flag = 1 Then
                ret = SetUnitData("stageRotPosY", UnitDataN("stageRotPosYBackUp"))
            Else
                ret = SetUnitData("stageRotPosY", numRotCenterY.Value)
            End If
        End If

        'ﾀﾞｲｱﾛｸﾞの内容表示
        If ret <> 0 Then
            ' Same message text as the coordinate handlers, since the centre belongs to the
            ' coordinate group.
            FZ_CustomControl.MessageDialog.Show(GetText("Message1") & vbCrLf & GetText("Message2"), GetText("MsgboxTitleError"), MessageBoxButtons.OK)
            'Return1
            RestoreParameter()
            Exit Sub
        End If

        '再計算結果を書き込む
        numR1.Value = UnitDataN("axisDistU")
        numTH1.Value = UnitDataN("axisAngleU")
        numR2.Value = UnitDataN("axisDistV")
        numTH2.Value = UnitDataN("axisAngleV")
        numR3.Value = UnitDataN("axisDistW")
        numTH3.Value = UnitDataN("axisAngleW")
        numR4.Value = UnitDataN("axisDistR")
        numTH4.Value = UnitDataN("axisAngleR")

        ' When sameFlag is not 1, the edited centre coordinate and all four distance/angle pairs
        ' are backed up. The axis coordinate backups are left as they were.
        If sameFlag = 1 Then
            '再計算するReturn時にはパラメータ保存
            UVWRParameterSave()
        Else
            ' 変更前のバックアップ保持
            If sender.Equals(numRotCenterX) Then
                'θ回転中心のX座標
                UnitDataN("stageRotPosXBackUp") = UnitDataN("stageRotPosX")
            Else
                'θ回転中心のY座標
                UnitDataN("stageRotPosYBackUp") = UnitDataN("stageRotPosY")
            End If
            'U距離・角度
            UnitDataN("axisDistUBackUp") = UnitDataN("axisDistU")
            UnitDataN("axisAngleUBackUp") = UnitDataN("axisAngleU")
            'V距離・角度
            UnitDataN("axisDistVBackUp") = UnitDataN("axisDistV")
            UnitDataN("axisAngleVBackUp") = UnitDataN("axisAngleV")
            'W距離・角度
            UnitDataN("axisDistWBackUp") = UnitDataN("axisDistW")
            UnitDataN("axisAngleWBackUp") = UnitDataN("axisAngleW")
            'R距離・角度
            UnitDataN("axisDistRBackUp") = UnitDataN("axisDistR")
            UnitDataN("axisAngleRBackUp") = UnitDataN("axisAngleR")
        End If
        '戻すためのパラメータ保持
        BackupParameter()

    End Sub
    ''' <summary>
    ''' Handles U distance and angle. It is gated on grpDirectSet, the opposite group from the
    ''' coordinate handlers, and the results flow the other way, into numUX/numUY.
    ''' </summary>
    Private Sub numR1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numR1.ValueChanged, numTH1.ValueChanged
        'アクティブでないとき
        If Not grpDirectSet.Enabled Then
            ' Exits whenever coordinate entry is active, including when a coordinate handler
            ' writes into numR1/numTH1.
            Exit Sub
        End If
        Dim ret As Integer
        If sender.Equals(numR1) Then
            'U距離
            If return_Flag = 1 Then
                ' With return_Flag = 1 the U distance is rewritten from its "BackUp" key instead
                ' of numR1.
                ret = SetUnitData("axisDistU", UnitDataN("axisDistUBackUp"))
            Else
                ret = SetUnitData("axisDistU", numR1.Value)
            End If
        Else
            'U角度
            If return_Flag = 1 Then
                ret = SetUnitData("axisAngleU", UnitDataN("axisAngleUBackUp"))
            Else
                ret = SetUnitData("axisAngleU", numTH1.Value)
            End If
        End If
        'ﾀﾞｲｱﾛｸﾞの内容表示
        If ret <> 0 Then
            ' Direct-set errors show Message3 rather than Message1, still followed by Message2,
            ' then restore and exit.
            FZ_CustomControl.MessageDialog.Show(GetText("Message3") & vbCrLf & GetText("Message2"), GetText("MsgboxTitleError"), MessageBoxButtons.OK)
            'Return1
            RestoreParameter()
            Exit Sub
        End If

        '再計算結果を書き込む
        numUX.Value = UnitDataN("axisPosXU")
        numUY.Value = UnitDataN("axisPosYU")

        ' When sameFlag is not 1, the edited distance or angle is backed up, together with both U
        ' coordinates.
        If sameFlag = 1 Then
            '再計算するReturn時にはパラメータ保存
            UVWRParameterSave()
        Else
            ' 変更前のバックアップ保持
            If sender.Equals(numR1) Then
                'U距離
                UnitDataN("axisDistUBackUp") = UnitDataN("axisDistU")
            Else
                'U角度
                UnitDataN("axisAngleUBackUp") = UnitDataN("axisAngleU")
            End If
            'U座標
            UnitDataN("axisPosXUBackUp") = UnitDataN("axisPosXU")
            UnitDataN("axisPosYUBackUp") = UnitDataN("axisPosYU")
        End If
        '戻すためのパラメータ保持
        BackupParameter()

    End Sub
    ''' <summary>
    ''' Mirrors the U handler for V distance and angle, with the results written to numVX/numVY.
    ''' </summary>
    Private Sub numR2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numR2.ValueChanged, numTH2.ValueChanged
        'アクティブでないとき
        If Not grpDirectSet.Enabled Then
            Exit Sub
        End If
        Dim ret As Integer
        If sender.Equals(numR2) Then
            'V距離
            If return_Flag = 1 Then
                ' With return_Flag = 1 the V distance is rewritten from its "BackUp" key.
                ret = SetUnitData("axisDistV", UnitDataN("axisDistVBackUp"))
            Else
                ret = SetUnitData("axisDistV", numR2.Value)
            End If
        Else
            'V角度
            If return_Flag = 1 Then
                ret = SetUnitData("axisAngleV", UnitDataN("axisAngleVBackUp"))
            Else
                ret = SetUnitData("axisAngleV", numTH2.Value)
            End If
        End If

        'ﾀﾞｲｱﾛｸﾞ表示
        If ret <> 0 Then
            ' Message3 plus Message2, then RestoreParameter and exit, as in the other direct-set
            ' handlers.
            FZ_CustomControl.MessageDialog.Show(GetText("Message3") & vbCrLf & GetText("Message2"), GetText("MsgboxTitleError"), MessageBoxButtons.OK)
            'Return1
            RestoreParameter()
            Exit Sub
        End If

        '再計算結果を書き込む
        numVX.Value = UnitDataN("axisPosXV")
        numVY.Value = UnitDataN("axisPosYV")

        If sameFlag = 1 Then
            '再計算するReturn時にはパラメータ保存
            UVWRParameterSave()
        Else
            ' 変更前のバックアップ保持
            If sender.Equals(numR2) Then
                'V距離
                UnitDataN("axisDistVBackUp") = UnitDataN("axisDistV")
            Else
                'V角度
                UnitDataN("axisAngleVBackUp") = UnitDataN("axisAngleV")
            End If

            'V座標
            UnitDataN("axisPosXVBackUp") = UnitDataN("axisPosXV")
            UnitDataN("axisPosYVBackUp") = UnitDataN("axisPosYV")
        End If
        '戻すためのパラメータ保持
        BackupParameter()

    End Sub
    ''' <summary>
    ''' Mirrors the U handler for W distance and angle, with the results written to numWX/numWY.
    ''' </summary>
    Private Sub numR3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numR3.ValueChanged, numTH3.ValueChanged
        'アクティブでないとき
        If Not grpDirectSet.Enabled Then
            Exit Sub
        End If
        Dim ret As Integer
        If sender.Equals(numR3) Then
            'W距離
            If return_Flag = 1 Then
                ret = SetUnitData("axisDistW", UnitDataN("axisDistWBackUp"))
            Else
                ret = SetUnitData("axisDistW", numR3.Value)
            End If
        Else
            'W角度
            If return_Flag = 1 Then
                ret = SetUnitData("axisAngleW", UnitDataN("axisAngleWBackUp"))
            Else
                ret = SetUnitData("axisAngleW", numTH3.Value)
            End If
        End If
        'ﾀﾞｲｱﾛｸﾞ表示
        If ret <> 0 Then
            FZ_CustomControl.MessageDialog.Show(GetText("Message3") & vbCrLf & GetText("Message2"), GetText("MsgboxTitleError"), MessageBoxButtons.OK)
            'Return1
            RestoreParameter()
            Exit Sub
        End If
        '再計算結果を書き込む
        numWX.Value = UnitDataN("axisPosXW")
        numWY.Value = UnitDataN("axisPosYW")

        ' When sameFlag is not 1, the edited W field and both W coordinates are backed up.
        If sameFlag = 1 Then
            '再計算するReturn時にはパラメータ保存
            UVWRParameterSave()
        Else
            ' 変更前のバックアップ保持
            If sender.Equals(numR3) Then
                'W距離
                UnitDataN("axisDistWBackUp") = UnitDataN("axisDistW")
            Else
                'W角度
                UnitDataN("axisAngleWBackUp") = UnitDataN("axisAngleW")
            End If
            'W座標
            UnitDataN("axisPosXWBackUp") = UnitDataN("axisPosXW")
            UnitDataN("axisPosYWBackUp") = UnitDataN("axisPosYW")
        End If
        '戻すためのパラメータ保持
        BackupParameter()

    End Sub
    ''' <summary>
    ''' Mirrors the U handler for R distance and angle, with the results written to numRX/numRY.
    ''' </summary>
    Private Sub numR4_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numR4.ValueChanged, numTH4.ValueChanged
        'アクティブでないとき
        If Not grpDirectSet.Enabled Then
            Exit Sub
        End If
        Dim ret As Integer
        If sender.Equals(numR4) Then
            'R距離
            If return_Flag = 1 Then
                ret = SetUnitData("axisDistR", UnitDataN("axisDistRBackUp"))
            Else
                ret = SetUnitData("axisDistR", numR4.Value)
            End If
        Else
            'R角度
            If return_Flag = 1 Then
                ret = SetUnitData("axisAngleR", UnitDataN("axisAngleRBackUp"))
            Else
                ret = SetUnitData("axisAngleR", numTH4.Value)
            End If
        End If
        'ﾀﾞｲｱﾛｸﾞ表示
        If ret <> 0 Then
            FZ_CustomControl.MessageDialog.Show(GetText("Message3") & vbCrLf & GetText("Message2"), GetText("MsgboxTitleError"), MessageBoxButtons.OK)
            'Return1
            RestoreParameter()
            Exit Sub
        End If
        '再計算結果を書き込む
        numRX.Value = UnitDataN("axisPosXR")
        numRY.Value = UnitDataN("axisPosYR")

        ' When sameFlag is not 1, the edited R field and both R coordinates are backed up.
        If sameFlag = 1 Then
            '再計算するReturn時にはパラメータ保存
            UVWRParameterSave()
        Else
            ' 変更前のバックアップ保持
            If sender.Equals(numR4) Then
                'R距離
                UnitDataN("axisDistRBackUp") = UnitDataN("axisDistR")
            Else
                'R角度
                UnitDataN("axisAngleRBackUp") = UnitDataN("axisAngleR")
            End If
            'R座標
            UnitDataN("axisPosXRBackUp") = UnitDataN("axisPosXR")
            UnitDataN("axisPosYRBackUp") = UnitDataN("axisPosYR")
        End If
        '戻すためのパラメータ保持
        BackupParameter()

    End Sub


    ''' <summary>
    ''' コントロールに表示するメッセージの設定を行います
    ''' </summary>
    Private Sub InitControl()
        '**********************************
        '   [タブ：データ設定] (tabDataSetting) 
        '**********************************
        tabDataSetting.Text = GetText("tabDataSetting")
        '**********************************
        '   [タブ：詳細設定] (tabDetailSetting) 
        '**********************************
        tabDetailSetting.Text = GetText("tabDetailSetting")
        ' The detail tab's Tag is set to the literal "NOT"; this method does not read it.
        tabDetailSetting.Tag = "NOT"

        ' Items are cleared before they are added, so calling this again does not duplicate
        ' entries. Each stage type's index is its position in this list.
        With cmbStageType
            .Items.Clear()
            .Items.Add(GetText("cmbXYStage"))
            .Items.Add(GetText("cmbXYTStage"))
            .Items.Add(GetText("cmbTXYStage"))
            .Items.Add(GetText("cmbUVWStage"))
            .Items.Add(GetText("cmbUVWRStage"))
            .Items.Add(GetText("cmbXTStage"))
            .Items.Add(GetText("cmbTXStage"))
            .Items.Add(GetText("cmbXorYStage"))
        End With

        ' All four axis combos get the same four direction items in the same order, so the same
        ' index means the same direction in each.
        With cmbAxisU
            .Items.Clear()
            .Items.Add(GetText("cmbAxisXPositive"))
            .Items.Add(GetText("cmbAxisXNegative"))
            .Items.Add(GetText("cmbAxisYPositive"))
            .Items.Add(GetText("cmbAxisYNegative"))

        End With
        With cmbAxisV
            .Items.Clear()
            .Items.Add(GetText("cmbAxisXPositive"))
            .Items.Add(GetText("cmbAxisXNegative"))
            .Items.Add(GetText("cmbAxisYPositive"))
            .Items.Add(GetText("cmbAxisYNegative"))

        End With
        With cmbAxisW
            .Items.Clear()
            .Items.Add(GetText("cmbAxisXPositive"))
            .Items.Add(GetText("cmbAxisXNegative"))
            .Items.Add(GetText("cmbAxisYPositive"))
            .Items.Add(GetText("cmbAxisYNegative"))

        End With
        With cmbAxisR
            .Items.Clear()
            .Items.Add(GetText("cmbAxisXPositive"))
            .Items.Add(GetText("cmbAxisXNegative"))
            .Items.Add(GetText("cmbAxisYPositive"))
            .Items.Add(GetText("cmbAxisYNegative"))

        End With

        ' DropDownList limits each combo to its listed items, so the selection can only be one of
        ' the entries added above.
        cmbAxisR.DropDownStyle = ComboBoxStyle.DropDownList
        cmbAxisV.DropDownStyle = ComboBoxStyle.DropDownList
        cmbAxisW.DropDownStyle = ComboBoxStyle.DropDownList
        cmbAxisU.DropDownStyle = ComboBoxStyle.DropDownList
        cmbStageType.DropDownStyle = ComboBoxStyle.DropDownList

    End Sub
    ''' <summary>
    ''' Pushes UnitDataN into the controls. updateFlag is 1 while this runs and is set back to 0 at
    ''' the end.
    ''' </summary>
    Public Overrides Function UpdateTargetData() As Integer

        '------------------------------------------------------------------------------
        'ｺﾝﾄﾛｰﾙへのデータ反映
        '------------------------------------------------------------------------------
        updateFlag = 1
        Dim settingtype As Integer
        settingtype = CInt(UnitDataN("settingType"))

        ' StageChange runs only when the stored machine type differs from the current one.
        ' _machineType is updated near the end of this method, so the next call with an unchanged
        ' type skips it.
        If _machineType <> UnitDataN("machineType") Then
            'ステージ変更時（初回含む）
            'コントロールの初期設定を行う
            StageChange()
        End If

        '**********************************
        '   [タブ：データ設定]
        '**********************************
        If settingtype = 0 Then
            ' settingType 0 selects coordinate entry and any other value selects distance/angle
            ' entry. Exactly one group is enabled either way, which the handlers' Enabled checks
            ' rely on.
            rdoCoordinateSet.Checked = True
            grpCoordinateSet.Enabled = True
            grpDirectSet.Enabled = False

        Else
            rdoDirectSet.Checked = True
            grpCoordinateSet.Enabled = False
            grpDirectSet.Enabled = True

        End If

        '2点で決める
        'パラメータ読み込み（保持している値を表示） 
        UVWRParameterLoad()
        ''保持
        BackupParameter()
        ''距離と角度で決める
        'U座標⇔U距離・角度
        'V座標⇔V距離・角度
        'W座標⇔W距離・角度
        'R座標⇔R距離・角度
        '**********************************
        '   [タブ：詳細設定]
        '**********************************
        Dim thetaType As Integer
        ' thetaType 1 selects linear motion (axis L); every other value is treated as rotation
        ' (axis T).
        thetaType = CInt(UnitDataN("thetaType"))
        '直線運動のとき半径を有効にする
        If thetaType = 1 Then
            '直線運動
            numCenterPosDist.Enabled = True

            ' For linear motion the range control is pointed at the linear theta keys and uses the
            ' length limits MAXMOVERANGE/MINMOVERANGE.
            lblTMoveRange2.Text = GetText("AxisLMoveRange")
            lmtTMoveRange2.MaxValue = MAXMOVERANGE
            lmtTMoveRange2.MinValue = MINMOVERANGE
            lmtTMoveRange2.DataIdentLow = "lowerMoveLinearTheta"
            lmtTMoveRange2.DataIdentUpp = "upperMoveLinearTheta"
            ' Low and upper values are loaded after the data identifiers and limits are set, so
            ' they belong to the keys chosen in this branch.
            lmtTMoveRange2.LowValue = UnitDataN("lowerMoveLinearTheta")
            lmtTMoveRange2.UppValue = UnitDataN("upperMoveLinearTheta")

            ' Only one axis group and its resolution box are visible at a time, matching the
            ' motion type.
            grpAxisT.Visible = False
            numResolutionT.Visible = False
            grpAxisL.Visible = True
            numResolutionL.Visible = True


        Else
            '回転運動
            numCenterPosDist.Enabled = False

            ' Rotation uses the angle limits and the "lowerMoveTheta"/"upperMoveTheta" keys in
            ' place of the linear ones.
            lblTMoveRange2.Text = GetText("AxisTMoveRange")
            lmtTMoveRange2.MaxValue = MAXMOVEANGLERANGE
            lmtTMoveRange2.MinValue = MINMOVEANGLERANGE
            lmtTMoveRange2.DataIdentLow = "lowerMoveTheta"
            lmtTMoveRange2.DataIdentUpp = "upperMoveTheta"
            lmtTMoveRange2.LowValue = UnitDataN("lowerMoveTheta")
            lmtTMoveRange2.UppValue = UnitDataN("upperMoveTheta")


            grpAxisL.Visible = False
            numResolutionL.Visible = False
            grpAxisT.Visible = True
            numResolutionT.Visible = True

        End If

        '保存
        _machineType = CInt(UnitDataN("machineType"))

        ' Cleared only after every control above has been filled and _machineType has been stored.
        updateFlag = 0

    End Function

    ''' <summary>
    ''' Copies all 18 stored values into their controls: the eight axis coordinates, the two
    ''' rotation-centre coordinates, then the eight distance/angle values. It reads only UnitDataN
    ''' and changes no backup key.
    ''' </summary>
    Private Sub UVWRParameterLoad()
        ''値の読込
        numUX.Value = UnitDataN("axisPosXU")
        numUY.Value = UnitDataN("axisPosYU")
        numVX.Value = UnitDataN("axisPosXV")
        numVY.Value = UnitDataN("axisPosYV")
        numWX.Value = UnitDataN("axisPosXW")
        numWY.Value = UnitDataN("axisPosYW")
        numRX.Value = UnitDataN("axisPosXR")
        numRY.Value = UnitDataN("axisPosYR")
        numRotCenterX.Value = UnitDataN("stageRotPosX")
        numRotCenterY.Value = UnitDataN("stageRotPosY")
        numR1.Value = UnitDataN("axisDistU")
        numTH1.Value = UnitDataN("axisAngleU")
        numR2.Value = UnitDataN("axisDistV")
        numTH2.Value = UnitDataN("axisAngleV")
        numR3.Value = UnitDataN("axisDistW")
        numTH3.Value = UnitDataN("axisAngleW")
        numR4.Value = UnitDataN("axisDistR")
        numTH4.Value = UnitDataN("axisAngleR")

    End Sub
    ''' <summary>
    ''' パラメータの保存
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UVWRParameterSave()

        'バックアップ
        UnitDataN("axisPosXUBackUp") = UnitDataN("axisPosXU")
        ' Copies every working key to its "BackUp" key: all axis coordinates, the rotation centre,
        ' and every distance and angle. After this, a return restores the values exactly as they
        ' are at this point.
        UnitDataN("axisPosYUBackUp") = UnitDataN("axisPosYU")
        UnitDataN("axisPosXVBackUp") = UnitDataN("axisPosXV")
        UnitDataN("axisPosYVBackUp") = UnitDataN("axisPosYV")
        UnitDataN("axisPosXWBackUp") = UnitDataN("axisPosXW")
        UnitDataN("axisPosYWBackUp") = UnitDataN("axisPosYW")
        UnitDataN("axisPosXRBackUp") = UnitDataN("axisPosXR")
        UnitDataN("axisPosYRBackUp") = UnitDataN("axisPosYR")
        UnitDataN("stageRotPosXBackUp") = UnitDataN("stageRotPosX")
        UnitDataN("stageRotPosYBackUp") = UnitDataN("stageRotPosY")
        UnitDataN("axisDistUBackUp") = UnitDataN("axisDistU")
        UnitDataN("axisAngleUBackUp") = UnitDataN("axisAngleU")
        UnitDataN("axisDistVBackUp") = UnitDataN("axisDistV")
        UnitDataN("axisAngleVBackUp") = UnitDataN("axisAngleV")
        UnitDataN("axisDistWBackUp") = UnitDataN("axisDistW")
        UnitDataN("axisAngleWBackUp") = UnitDataN("axisAngleW")
        UnitDataN("axisDistRBackUp") = UnitDataN("axisDistR")
        UnitDataN("axisAngleRBackUp") = UnitDataN("axisAngleR")

        ' パラメータが変更されたことを示す表示を非アクティブにする
        lblParamChanged.Visible = False
        ' Once the snapshot matches the working values, the changed marker is hidden and the
        ' return button is disabled.
        btnReturnBefore.Enabled = False

    End Sub

#End Region

End Class
