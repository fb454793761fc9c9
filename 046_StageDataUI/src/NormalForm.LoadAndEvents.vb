' Event handlers for the form, centred on loading. On load the form initialises its controls,
' checks whether this is a change screen and sets up the stage screen. It then picks coordinate or
' direct setting, loads the UVWR values and takes a parameter backup. Finally it sets the theta
' move-range control for linear or angular theta. Later events close the dialog, move OK/Cancel
' onto the shown tab, switch which setting group is enabled, rerun the stage setup and write X/Y
' changes into the unit data.
Imports System.Math

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    '------------------------------------------------------------------------------------------------------------------------
    '   各種イベント
    '------------------------------------------------------------------------------------------------------------------------
    Private Sub NormalForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call InitControl()

        '   変更画面判定
        Call JudgeSameOrDifferent()

        tsbNormal.TabControl = tcNormal

        ' A settingType of 0 selects coordinate setting; any other value selects direct setting.
        Dim settingType As Integer = CInt(UnitDataN("settingType"))

        ' ステージの画面データ設定
        Call StageChange()

        ' The Enabled values are set here as well as in rdoCoordinateSet_CheckedChanged, because
        ' that handler runs only if Checked actually changes.
        If settingType = 0 Then
            rdoCoordinateSet.Checked = True
            grpCoordinateSet.Enabled = True
            grpDirectSet.Enabled = False
        Else
            rdoDirectSet.Checked = True
            grpCoordinateSet.Enabled = False
            grpDirectSet.Enabled = True
        End If

        ' UVWRパラメータ設定値呼び出し処理
        Call UVWRParameterLoad()

        '   パラメータの保存
        Call BackupParameter()

        ' A thetaType of 1 means linear theta; every other value takes the angular T branch.
        Dim thetaType As Integer = CInt(UnitDataN("thetaType"))
        If thetaType = 1 Then ' linear theta
            numCenterPosDist.Enabled = True
            '  グループボックスの文字列をLinearに置き換え
            lblTMoveRange2.Text = GetText("AxisLMoveRange")
            ' 移動量の枠を調整
            lmtTMoveRange2.MaxValue = MAXMOVERANGE
            lmtTMoveRange2.MinValue = MINMOVERANGE
            ' The data keys are set to the same names whose values are loaded just below, so the
            ' limits and their keys stay paired.
            lmtTMoveRange2.DataIdentLow = "lowerMoveLinearTheta"
            lmtTMoveRange2.DataIdentUpp = "upperMoveLinearTheta"
            lmtTMoveRange2.LowValue = UnitDataN("lowerMoveLinearTheta")
            lmtTMoveRange2.UppValue = UnitDataN("upperMoveLinearTheta")

            grpAxisT.Visible = False
            numResolutionT.Visible = False

            grpAxisL.Visible = True

            numResolutionL.Visible = True

        Else
            '数値消す
            numCenterPosDist.Enabled = False

            ' グループボックスの文字列をTに置き換え
            lblTMoveRange2.Text = GetText("AxisTMoveRange")
            ' 移動量の枠を調整
            lmtTMoveRange2.MaxValue = MAXMOVEANGLERANGE
            lmtTMoveRange2.MinValue = MINMOVEANGLERANGE
            ' These are the angular counterparts of the linear keys, with the range bounded by the
            ' angle limits instead of the move limits.
            lmtTMoveRange2.DataIdentLow = "lowerMoveTheta"
            lmtTMoveRange2.DataIdentUpp = "upperMoveTheta"
            lmtTMoveRange2.LowValue = UnitDataN("lowerMoveTheta")
            lmtTMoveRange2.UppValue = UnitDataN("upperMoveTheta")

            grpAxisL.Visible = False

            numResolutionL.Visible = False

            grpAxisT.Visible = True
            numResolutionT.Visible = True
        End If

        ' The machine type is read last, after all other load steps have finished.
        _machineType = CInt(UnitDataN("machineType"))
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged

        Dim pageIndex As Integer = tcNormal.SelectedIndex

        If pageIndex >= 0 Then
            ' Adding a control to another container removes it from its old parent, so the single
            ' OK/Cancel pair follows whichever tab is shown. An index of -1 (no tab selected) is
            ' skipped.
            tcNormal.TabPages(pageIndex).Controls.Add(btnOK)
            tcNormal.TabPages(pageIndex).Controls.Add(btnCancel)

        End If

    End Sub

    Private Sub rdoCoordinateSet_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoCoordinateSet.CheckedChanged

        ' An unchecked coordinate button is treated as direct setting.
        If rdoCoordinateSet.Checked = False Then
            grpCoordinateSet.Enabled = False
            grpDirectSet.Enabled = True

        Else
            grpCoordinateSet.Enabled = True
            grpDirectSet.Enabled = False

        End If

    End Sub

    Private Sub cmbStageType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbStageType.SelectedIndexChanged
        ' コンボボックスの値によるステージの画面設定
        If updateFlag <> 1 Then
            Call StageChange()
        End If
    End Sub
    ''' <summary>
    ''' One handler serves both axes, and the sender decides whether X or Y is written. Nothing is
    ''' written while the coordinate group is disabled.
    ''' </summary>
    Private Sub numUX_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numUY.ValueChanged, numUX.ValueChanged

        If grpCoordinateSet.Enabled Then
            Dim returnValue As Integer
            If sender.Equals(numUX) Then    ' X座標の場合
                ' When return_Flag is 1, the stored backup value is written instead of the
                ' control's value.
                If return_Flag = 1 Then     ' リターン時
                    returnValue = SetUnitData("axisPosXU", UnitDataN("axisPosXUBackUp"))
                Else                        ' リターン時以外
                    returnValue = SetUnitData("axisPosXU", numUX.Value)
                End If
            Else    ' Y座標の場合
                If return_Flag = 1 Then     ' リターン時
                    returnValue = SetUnitData("axisPosYU", UnitDataN("axisPosYUBackUp"))
                Else                        ' リターン時以外
                    returnValue = SetUnitData("axisPosYU", numUY.Value)
                End If
            End If

            ' A nonzero result from SetUnitData means the write failed, and RestoreParameter puts
            ' back the last backed-up parameters.
            If returnValue <> 0 Then
                ' データセット失敗→エラーメッセージを表示し、値を元に戻す
                FZ_CustomControl.MessageDialog.Show(GetText("Message1") & vbCrLf & GetText("Message2"), GetText("MsgboxTitleError"), MessageBoxButtons.OK)
                Call RestoreParameter()
            Else
                ' データセット正常
                numR1.Value = UnitDataN("axisDistU")
                numTH1.Value = UnitDataN("axisAngleU")
                ' When sameFlag is 1 the UVWR save is used; otherwise only the changed axis backup
                ' plus the distance and angle backups are refreshed.
                If sameFlag = 1 Then
                    ' UVWR
                    Call UVWRParameterSave()
                Else
                    ' UVWR以外
                    If sender.Equals(numUX) Then
                        ' X座標の場合
                        UnitDataN("axisPosXUBackUp") = UnitDataN("axisPosXU")
                    Else
                        ' Y座標の場合
                        UnitDataN("axisPosYUBackUp") = UnitDataN("axisPosYU")
                    End If
                    UnitDataN("axisDistUBackUp") = UnitDataN("axisDistU")
                    UnitDataN("axisAngleUBackUp") = UnitDataN("axisAngleU")
                End If
                ' A new backup is taken so that a later failed write restores this accepted state.
                Call BackupParameter()
            End If
        End If
    End Sub

End Class
