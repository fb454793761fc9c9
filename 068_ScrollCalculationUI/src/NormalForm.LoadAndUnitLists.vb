' Sets up and keeps in step the scene and unit selectors of a tabbed settings dialog whose values
' live in UnitDataN under keys such as sceneNo, unitNo and the camera-move flags. On load and
' again in UpdateTargetData, the form fills the scene list, rebuilds the unit list for the chosen
' scene, reselects the stored unit and refreshes the dependent panes, in that order, because each
' step reads what the one before it stored. The two combo handlers write the user's choices back
' into UnitDataN. While updateFlag is 1 they return at once, so rebuilding the lists cannot
' overwrite stored numbers. Unit numbers travel as combo text of the form "n.label", sometimes
' prefixed by "*", and are parsed back out with InStr and Substring.
Imports FZ_FormBase.FZ_FormBase
Imports FZ_PanDAForm.FZ_PanDAForm

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region " 定数 "
#End Region


#Region " 変数 "
#End Region

#Region " フォームサイズ変更処理 "
    ''' <summary>
    ''' Runs the same list-building sequence as UpdateTargetData but does not set updateFlag, and it
    ''' skips the calculation and judge refreshes, which the tab handler runs when those pages are
    ''' selected.
    ''' </summary>
    Private Sub NormalForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitControl()
        MakeSceneList()
        RefreshUnitList()
        SelectRefUnitNo()
        Call stageDataRefresh()
        tsbNormal.TabControl = tcNormal
    End Sub
#End Region

#Region " OK/cancel/initボタン クリック時処理 "
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
#End Region

#Region " TabControlの選択インデックスが変わったとき発生するイベント "
    ''' <summary>
    ''' Moves the shared OK and Cancel buttons onto whichever page is now showing, since a WinForms
    ''' control has only one parent and adding it to another page's Controls takes it off the old
    ''' page. Pages 1 and 2 then recompute their contents on demand.
    ''' </summary>
    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged
        Dim selectedIndex As Integer : selectedIndex = tcNormal.SelectedIndex
        ' SelectedIndex is -1 when no page is selected, and then nothing is moved or refreshed.
        If selectedIndex >= 0 Then
            tcNormal.TabPages(selectedIndex).Controls.Add(btnOK)
            tcNormal.TabPages(selectedIndex).Controls.Add(btnCancel)
            If selectedIndex = 1 Then
                calcParameterRefresh()
            ElseIf selectedIndex = 2 Then
                RefCtrlJudge()
                judgeConditionRefresh()
            End If
        End If
    End Sub
#End Region

#Region " コントロールの表示初期化を行う "
    ''' <summary>コントロールに表示する文字の設定を行う</summary>
    Private Sub InitControl()
        ' Tab and field captions come from GetText by key, and several controls share one key; for
        ' example, calStandardPosX and calStandardPosX2 both use "calStandardPosX".
        Me.tabMenu1.Text = Me.GetText("tabUsedMachine")
        Me.tabMenu2.Text = Me.GetText("CalcParameter")
        Me.tabMenu3.Text = Me.GetText("OutPutParameter")
        Me.tabJudge.Text = Me.GetText("grpJudgeCondition")

        Me.calStandardPosX.Caption = Me.GetText("calStandardPosX")
        Me.calStandardPosY.Caption = Me.GetText("calStandardPosY")
        Me.calStandardTheta.Caption = Me.GetText("calStandardAngle")
        Me.calStandardPosX2.Caption = Me.GetText("calStandardPosX")
        Me.calStandardPosY2.Caption = Me.GetText("calStandardPosY")
        Me.calMeasurePosX.Caption = Me.GetText("calMeasurePosX")
        Me.calMeasurePosY.Caption = Me.GetText("calMeasurePosY")
        Me.calMeasureTheta.Caption = Me.GetText("calMeasureAngle")
        Me.calMeasurePosX2.Caption = Me.GetText("calMeasurePosX")
        Me.calMeasurePosY2.Caption = Me.GetText("calMeasurePosY")
        Me.calOffsetStdX.Caption = Me.GetText("calOffsetStdX")
        Me.calOffsetStdY.Caption = Me.GetText("calOffsetStdY")
        Me.calOffsetStdTheta.Caption = Me.GetText("calOffsetStdAngle")
        Me.calOffsetStdX2.Caption = Me.GetText("calOffsetStdX")
        Me.calOffsetStdY2.Caption = Me.GetText("calOffsetStdY")
        Me.calOffsetMeasX.Caption = Me.GetText("calOffsetMeasX")
        Me.calOffsetMeasY.Caption = Me.GetText("calOffsetMeasY")
        Me.calOffsetMeasTheta.Caption = Me.GetText("calOffsetMeasAngle")
        Me.calOffsetMeasX2.Caption = Me.GetText("calOffsetMeasX")
        Me.calOffsetMeasY2.Caption = Me.GetText("calOffsetMeasY")

        Me.calCurrentAxisU1.Caption = Me.GetText("calCurrentAxisU")
        Me.calCurrentAxisU2.Caption = Me.GetText("calCurrentAxisU")
        Me.calCurrentAxisV1.Caption = Me.GetText("calCurrentAxisV")
        Me.calCurrentAxisV2.Caption = Me.GetText("calCurrentAxisV")
        Me.calCurrentAxisW1.Caption = Me.GetText("calCurrentAxisW")
        Me.calCurrentAxisW2.Caption = Me.GetText("calCurrentAxisW")
        Me.calCurrentAxisR.Caption = Me.GetText("calCurrentAxisR")
        Me.calCurrentAxisX1.Caption = Me.GetText("calCurrentAxisX")
        Me.calCurrentAxisX2.Caption = Me.GetText("calCurrentAxisX")
        Me.calCurrentAxisY1.Caption = Me.GetText("calCurrentAxisY")
        Me.calCurrentAxisY2.Caption = Me.GetText("calCurrentAxisY")
        'ｼｰﾝ番号,ﾕﾆｯﾄ番号を選択のみに
        Me.cmbSceneNo.DropDownStyle = ComboBoxStyle.DropDownList
        ' Keeping the user to list items matters because SetRefUnitNo and SelectRefUnitNo parse
        ' the unit number back out of the chosen item's text.
        Me.cmbUnitNo.DropDownStyle = ComboBoxStyle.DropDownList

        Me.calCurrentAxisX8.Caption = Me.GetText("calCurrentAxisX")
        Me.calCurrentAxisY8.Caption = Me.GetText("calCurrentAxisY")

        Me.calCurrentAxisX9.Caption = Me.GetText("calCurrentAxisX")
        Me.calCurrentAxisY9.Caption = Me.GetText("calCurrentAxisY")

        Me.calCurrentAxisX_XYZWPR.Caption = Me.GetText("calCurrentAxisX")
        Me.calCurrentAxisY_XYZWPR.Caption = Me.GetText("calCurrentAxisY")
        Me.calCurrentAxisYaw_XYZWPR.Caption = Me.GetText("calCurrentAxisYaw")
        Me.calCurrentAxisPitch_XYZWPR.Caption = Me.GetText("calCurrentAxisPitch")
        Me.calCurrentAxisRoll_XYZWPR.Caption = Me.GetText("calCurrentAxisRoll")

    End Sub
#End Region

#Region " Public関数 "
#Region " 更新メソッド "
#Region " 操作によるデータ更新 "
    ''' <summary>
    ''' Rebuilds the form from UnitDataN after the data has changed outside it. With updateFlag at
    ''' 1, the combo handlers return early instead of writing back into UnitDataN, and
    ''' RefreshUnitList leaves the selection for SelectRefUnitNo to restore. No Return runs, so
    ''' callers get the Integer default of 0.
    ''' </summary>
    Public Overrides Function UpdateTargetData() As Integer
        updateFlag = 1
        MakeSceneList()
        RefreshUnitList()
        SelectRefUnitNo()
        Call calcParameterRefresh()
        Call stageDataRefresh()
        RefCtrlJudge()
        judgeConditionRefresh()
        updateFlag = 0
    End Function
#End Region
#End Region

#End Region

#Region " Private関数 "
    ''' <summary>参照ユニットの識別名を取得する</summary>
    Private Function GetrefUnitIdent() As String
        'シーン番号を取得
        Dim i_sceneNo As Integer = CInt(UnitDataN("sceneNo"))
        Dim i_unitNo As Integer = CInt(UnitDataN("unitNo"))
        Dim refUnitIdent As String
        ' A sceneNo of -1 means the current scene, so the one-argument GetUnitItemIdent overload
        ' is used; any other value is passed on as an explicit scene.
        If i_sceneNo = -1 Then
            refUnitIdent = GetUnitItemIdent(i_unitNo)
        Else
            refUnitIdent = GetUnitItemIdent(i_sceneNo, i_unitNo)
        End If
        Return refUnitIdent
    End Function

    ''' <summary>ｼｰﾝ番号変更時の処理</summary>
    Private Sub cmbSceneNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSceneNo.SelectedIndexChanged
        If updateFlag = 1 Then
            'USオブジェクト更新中
            Exit Sub
        End If
        ' Combo item 0 is the current-scene entry added by MakeSceneList, so the index is shifted
        ' down by one: index 0 stores -1 and index 3 stores scene 2.
        UnitDataN("sceneNo") = cmbSceneNo.SelectedIndex - 1
        RefreshUnitList()
    End Sub

    ''' <summary>ﾕﾆｯﾄ番号変更時の処理</summary>
    Private Sub cmbUnitNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbUnitNo.SelectedIndexChanged
        If updateFlag = 1 Then
            'USオブジェクト更新中
            Exit Sub
        End If
        ' The unit number is read back from the selected item's text before stageDataRefresh runs.
        Call SetRefUnitNo()
        Call stageDataRefresh()
    End Sub

    ''' <summary>ｼｰﾝ変更時の処理</summary>
    Private Sub RefreshUnitList()
        Dim i As Integer
        cmbUnitNo.Items.Clear()

        ' Unit numbers are probed upward until GetUnitItemIdent returns an empty name, with 9999
        ' as the upper bound. Only stage and robot units are listed; other kinds are skipped but
        ' keep their real numbers, so the list may read "0.…" then "3.…".
        For i = 0 To 9999
            Dim optName As String
            If UnitDataN("sceneNo") = -1 Then
                optName = GetUnitItemIdent(i)
            Else
                optName = GetUnitItemIdent(CInt(UnitDataN("sceneNo")), i)
            End If
            If optName = "" Then Exit For
            If optName = STAGEDATA_NAME Then
                ' A nonzero result from DisableUnit2.GetDisableUnit marks the unit with a leading
                ' "*", which both parsers skip over.
                If DisableUnit2.GetDisableUnit(CInt(UnitDataN("sceneNo")), i) = 0 Then
                    cmbUnitNo.Items.Add(i.ToString + "." + GetText("cmbUnitStage"))
                Else
                    cmbUnitNo.Items.Add(("*" + i.ToString + "." + GetText("cmbUnitStage")))
                End If
            ElseIf optName = ROBOTDATA_NAME Then
                If DisableUnit2.GetDisableUnit(CInt(UnitDataN("sceneNo")), i) = 0 Then
                    cmbUnitNo.Items.Add(i.ToString + "." + GetText("cmbUnitRobot"))
                Else
                    cmbUnitNo.Items.Add(("*" + i.ToString + "." + GetText("cmbUnitRobot")))
                End If
            End If
        Next

        ' With no stage or robot unit, the list holds a single item without a dot, which the
        ' parsers turn into unit number -1.
        If cmbUnitNo.Items.Count = 0 Then
            cmbUnitNo.Items.Add(GetText("cmbUnitNone"))
        End If
        ' During UpdateTargetData the selection is left for SelectRefUnitNo to restore from the
        ' stored unitNo.
        If updateFlag <> 1 Then
            cmbUnitNo.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>シーン一覧を作成する</summary>
    Private Sub MakeSceneList()
        Dim i As Integer
        cmbSceneNo.Items.Clear()
        ' Item 0 stands for the current scene, so the combo index equals sceneNo plus one.
        cmbSceneNo.Items.Add(GetText("cmbCurrentScene"))
        For i = 0 To GetSceneCount() - 1
            cmbSceneNo.Items.Add(i.ToString + "." + GetSceneTitle(i))
        Next

        ' A stored scene past the last existing one, such as sceneNo 5 when there are three
        ' scenes, falls back to -1, the current scene.
        If UnitDataN("sceneNo") > GetSceneCount() - 1 Then
            UnitDataN("sceneNo") = -1
        End If
        cmbSceneNo.SelectedIndex = CInt(UnitDataN("sceneNo")) + 1
    End Sub


#Region " RefUnitNo sub(コンボボックスの表示テキストに合わせる) "
    Private Sub SetRefUnitNo()
        'コンボボックスのItems(i)から番号を取得
        Dim ST As Integer
        Dim n_stageUnit As Integer = 0
        Dim ret As String = cmbUnitNo.SelectedItem.ToString
        If ret.Substring(0, 1) <> "*" Then
            n_stageUnit = 0
        Else
            n_stageUnit = 1
        End If
        ' InStr is 1-based and returns 0 when the dot is absent, so ST is the zero-based index of
        ' the first dot, or -1. For "*12.…", ST is 3, the "*" moves the start to 1 and
        ' Substring(1, 2) gives "12". For "12.…" it is Substring(0, 2).
        ST = InStr(ret, ".") - 1
        ' No dot, or a dot in the first position, stores -1.
        If ST > 0 Then
            UnitDataN("unitNo") = Val(ret.Substring(n_stageUnit, ST - n_stageUnit))
        Else
            UnitDataN("unitNo") = -1
        End If
    End Sub
#End Region

#Region " RefUnitNo sub(コンボボックスの表示テキストに合わせる) "
    'コンポ設定時(直接プロパティを弄った場合)
    Private Sub SelectRefUnitNo()
        Dim j As Integer
        Dim n_stageUnit As Integer = 0
        Dim ret As String
        Dim itemUnitNo As Integer
        Dim dotPos As Integer
        ' Each item's number is parsed the same way as in SetRefUnitNo and compared with the
        ' stored unitNo, and the first match is selected.
        For j = 0 To cmbUnitNo.Items.Count - 1
            ret = cmbUnitNo.Items(j).ToString
            If ret.Substring(0, 1) <> "*" Then
                n_stageUnit = 0
            Else
                n_stageUnit = 1
            End If
            dotPos = InStr(ret, ".") - 1
            If dotPos > 0 Then
                itemUnitNo = CInt(Val(ret.Substring(n_stageUnit, dotPos - n_stageUnit)))
            Else
                itemUnitNo = -1
            End If
            If itemUnitNo = UnitDataN("unitNo") Then
                '選択
                cmbUnitNo.SelectedIndex = j
                Exit For
            End If
        Next
        ' A VB For loop that runs to completion leaves j at Items.Count, so this branch means no
        ' item matched. The first item is then selected and its number is written back, so the
        ' stored unitNo follows the displayed entry.
        If j = cmbUnitNo.Items.Count Then
            cmbUnitNo.SelectedIndex = 0
            SetRefUnitNo()
        End If
    End Sub
#End Region

#Region " 基準・偏差・バックラッシ値の取得項目を全て非表示にする "
    ''' <summary>各関数から呼ばれる。</summary>
    Private Sub HideAllRefData()
        ' Hides every reference-data group listed here and shows none itself.
        grpDataXY.Visible = False
        grpDataXYT.Visible = False
        grpDataXYL.Visible = False
        grpDataUVW.Visible = False
        grpDataUVWR.Visible = False

        grpDataXYZ.Visible = False
        grpDataXYZR.Visible = False

        grpDataXT.Visible = False
        grpDataXL.Visible = False
        grpDataXorY.Visible = False
        grpDataXYZWPR.Visible = False

    End Sub
#End Region

#Region "軸種類情報取得"
    Private Function getAxisKind(ByVal axisKind As Integer) As String
        Dim axisKindText As String = ""

        ' Values other than these four axis constants yield an empty string.
        Select Case axisKind
            Case X_POSITIVE : axisKindText = GetText("lblAxisXPositive")
            Case X_NEGATIVE : axisKindText = GetText("lblAxisXNegative")
            Case Y_POSITIVE : axisKindText = GetText("lblAxisYPositive")
            Case Y_NEGATIVE : axisKindText = GetText("lblAxisYNegative")
        End Select

        Return axisKindText
    End Function
#End Region
#Region "追従指定情報取得"
    Private Function getRotPolarVal(ByVal rotPolarValue As Integer) As String
        Dim rotPolarValueStr As String = ""

        ' Values other than the two rotation constants yield an empty string.
        Select Case rotPolarValue
            Case ROT_POSITIVE : rotPolarValueStr = GetText("lblPositive")
            Case ROT_NEGATIVE : rotPolarValueStr = GetText("lblNegative")
        End Select

        Return rotPolarValueStr
    End Function
#End Region

#Region "カメラ移動情報取得"
    Private Function getCamMoveAxis() As String
        Dim camMoveAxisStr As String = ""
        Dim camMoveAxisX As Integer
        Dim camMoveAxisY As Integer
        Dim intMachineType As Integer
        Dim moveAxis As Integer

        camMoveAxisX = CInt(UnitDataN("cameraMoveAxisX"))
        camMoveAxisY = CInt(UnitDataN("cameraMoveAxisY"))
        intMachineType = CInt(UnitDataN("machineType"))
        moveAxis = CInt(UnitDataN("moveAxis"))

        ' For machineType 5 or 6, moveAxis overrides one flag: moveAxis 0 clears the Y flag and
        ' moveAxis 1 clears the X flag.
        If ((intMachineType = 6 Or intMachineType = 5) And moveAxis = 0) Then
            camMoveAxisY = 0
        End If
        If ((intMachineType = 6 Or intMachineType = 5) And moveAxis = 1) Then
            camMoveAxisX = 0
        End If


        ' Example: machineType 5 with moveAxis 0 and both flags at 1 has Y cleared, so the X-only
        ' label is returned. With both flags at 0, the none label is returned.
        If camMoveAxisX = 1 And camMoveAxisY = 1 Then
            camMoveAxisStr = GetText("lblMoveAxisXY")
        ElseIf camMoveAxisX = 1 Then
            camMoveAxisStr = GetText("lblMoveAxisX")
        ElseIf camMoveAxisY = 1 Then
            camMoveAxisStr = GetText("lblMoveAxisY")
        Else
            camMoveAxisStr = GetText("lblMoveAxisNone")
        End If

        Return camMoveAxisStr
    End Function
#End Region


#End Region

    ''' <summary>
    ''' Hides every current, standard and measurement setting group before RefCtrlPosAngle runs, so
    ''' no group from an earlier unit choice stays visible unless that call shows it again.
    ''' </summary>
    Private Sub calcParameterRefresh()

        Me.grpCurrentSettingUVW.Visible = False
        Me.grpCurrentSettingUVWR.Visible = False
        Me.grpCurrentSettingXY.Visible = False
        Me.grpCurrentSettingXYT.Visible = False
        Me.grpCurrentSettingXT.Visible = False
        Me.grpCurrentSettingXorY.Visible = False
        Me.grpStdSettingXY.Visible = False
        Me.grpStdOffsetSettingXY.Visible = False
        Me.grpMeasSettingXY.Visible = False
        Me.grpMeasOffsetSettingXY.Visible = False
        Me.grpStdSetting.Visible = False
        Me.grpStdOffsetSetting.Visible = False
        Me.grpMeasSetting.Visible = False
        Me.grpMeasOffsetSetting.Visible = False
        Me.grpCurrentSettingXYZWPR.Visible = False

        '座標/偏差の参照表示
        Call RefCtrlPosAngle()

    End Sub

End Class
