' Builds and maintains the scene and reference-unit selection for this form, stores the chosen
' scene and unit numbers in UnitDataN, and refreshes the tab pages when they are shown. On load
' and in UpdateTargetData the same chain runs in order: scene list, unit list, unit selection,
' then stage data, because each step reads what the previous one wrote into UnitDataN. The scene
' combo index is the scene number plus one, with index 0 meaning the current scene (-1). Unit
' entries are written as "n.label", with a leading "*" for disabled units, and SetRefUnitNo and
' SelectRefUnitNo parse that format. While updateFlag is 1, the combo-box change handlers do not
' write back into UnitDataN.
Option Explicit On

Imports System
Imports FZ_PanDAForm.FZ_PanDAForm
Imports FZ_FormBase.FZ_FormBase
Imports FZcls

''' <summary>
''' ScrollCalculationMulti_UI_Formのフォーム処理を記述したクラスです.
''' </summary>
''' <remarks></remarks>
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm


#Region "初期処理"

    ''' <summary>
    ''' フォームの初期処理を行います.
    ''' </summary>
    ''' <param name="sender">設計上使われません.</param>
    ''' <param name="e">設計上使われません.</param>
    ''' <remarks></remarks>
    Private Sub NormalForm_Load( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles MyBase.Load

        ' Captions, list columns and combo styles are set up before any list is filled, so the
        ' lists below are built into fully configured controls.
        Call InitControl()

        ' MakeSceneList runs first because it may reset UnitDataN("sceneNo") to -1, and
        ' RefreshUnitList reads that value to pick which scene's units to scan. SelectRefUnitNo
        ' needs the rebuilt unit list, and stageDataRefresh runs once the unit number is settled.
        Call MakeSceneList()
        Call RefreshUnitList()
        Call SelectRefUnitNo()
        Call stageDataRefresh()

        tsbNormal.TabControl = tcNormal

        ' These cached values are read only after the lists have settled. UpdateTargetData passes
        ' them to ExpressionRefresh before it reads them again, so at that point they hold the
        ' values from the previous load or update.
        _machineType = CInt(UnitDataN("machineType"))
        _unitIdent = GetrefUnitIdent()
    End Sub

    ''' <summary>
    ''' OKボタンが押されたときにフォームを閉じます.
    ''' </summary>
    ''' <param name="sender">イベントの発生元です.</param>
    ''' <param name="e">イベントの情報です.</param>
    ''' <remarks></remarks>
    Private Sub btnOK_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles btnOK.Click
        ' DialogResult is set before Close so the code that showed the dialog sees OK rather than
        ' the default result.
        DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' キャンセルボタンが押されたときにフォームを閉じます.
    ''' </summary>
    ''' <param name="sender">イベントの発生元です.</param>
    ''' <param name="e">イベントの情報です.</param>
    ''' <remarks></remarks>
    Private Sub btnCancel_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles btnCancel.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' タブが切り替えられたときにボタンを移動し、表示を更新します.
    ''' </summary>
    ''' <param name="sender">イベントの発生元です.</param>
    ''' <param name="e">イベントの情報です.</param>
    ''' <remarks></remarks>
    Private Sub tcNormal_SelectedIndexChanged( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles tcNormal.SelectedIndexChanged
        ' SelectedIndex is -1 when no tab is selected, and then nothing is moved.
        Dim selectedTab As Integer = tcNormal.SelectedIndex
        If selectedTab >= 0 Then
            ' A control has only one parent, so adding the OK and Cancel buttons to the selected
            ' page moves them off the page they were on. Tab 1 refreshes the calculation
            ' parameters and tab 2 the judge conditions. Any other tab only receives the buttons.
            tcNormal.TabPages(selectedTab).Controls.Add(btnOK)
            tcNormal.TabPages(selectedTab).Controls.Add(btnCancel)
            If selectedTab = 1 Then
                Call calcParameterRefresh()
            ElseIf selectedTab = 2 Then
                Call RefCtrlJudge()
                Call JudgeConditionRefresh()
            End If
        End If
    End Sub

    ''' <summary>
    ''' コントロールを初期化します.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitControl()
        '===========ユーザー設定===========
        '***グループラベルの設定***
        Me.tabMenu1.Text = GetText("tabUsedMachine")

        Me.tabMenu2.Text = GetText("CalcParameter")
        Me.tabMenu3.Text = GetText("OutPutParameter")
        Me.tabJudge.Text = GetText("grpJudgeCondition")

        '***リストビューの設定***
        Me.calCurrentAxisU1.Caption = GetText("calCurrentAxisU")
        ' Each axis caption is shared by two controls, so both copies show the same localized
        ' text.
        Me.calCurrentAxisU2.Caption = GetText("calCurrentAxisU")
        Me.calCurrentAxisV1.Caption = GetText("calCurrentAxisV")
        Me.calCurrentAxisV2.Caption = GetText("calCurrentAxisV")
        Me.calCurrentAxisW1.Caption = GetText("calCurrentAxisW")
        Me.calCurrentAxisW2.Caption = GetText("calCurrentAxisW")
        Me.calCurrentAxisR.Caption = GetText("calCurrentAxisR")

        Me.calCurrentAxisX1.Caption = GetText("calCurrentAxisX")
        Me.calCurrentAxisX2.Caption = GetText("calCurrentAxisX")
        Me.calCurrentAxisY1.Caption = GetText("calCurrentAxisY")
        Me.calCurrentAxisY2.Caption = GetText("calCurrentAxisY")
        Me.calCurrentAxisX8.Caption = GetText("calCurrentAxisX")
        Me.calCurrentAxisY8.Caption = GetText("calCurrentAxisY")
        Me.calCurrentAxisX9.Caption = GetText("calCurrentAxisX")
        Me.calCurrentAxisY9.Caption = GetText("calCurrentAxisY")


        ' lstPosition has an axis column at index 1. lstPositionM has none, so its standard and
        ' measured columns sit one index lower.
        Me.lstPosition.Columns(0).Text = GetText("No")
        Me.lstPosition.Columns(1).Text = GetText("lstAxis")
        Me.lstPosition.Columns(2).Text = GetText("calStandardPosX")
        Me.lstPosition.Columns(3).Text = GetText("calStandardPosY")
        Me.lstPosition.Columns(4).Text = GetText("calMeasurePosX")
        Me.lstPosition.Columns(5).Text = GetText("calMeasurePosY")

        Me.lstPositionM.Columns(0).Text = GetText("No")
        Me.lstPositionM.Columns(1).Text = GetText("calStandardPosX")
        Me.lstPositionM.Columns(2).Text = GetText("calStandardPosY")
        Me.lstPositionM.Columns(3).Text = GetText("calMeasurePosX")
        Me.lstPositionM.Columns(4).Text = GetText("calMeasurePosY")

        Call AxisXY_Check()

        '***座標軸設定***

        calcAnglePoint0.Caption = GetText("StdAngle")
        calcAnglePoint1.Caption = GetText("MeasAngle")
        calCurrentAxisTheta.Caption = GetText("calCurrentAxisTH")


        ' One entry per point is added to both angle-point combos, as "No.0" through
        ' "No.(pointNumSide-1)". A count of zero or less adds no entries.
        Dim pointNumSide As Integer = CInt(UnitDataN("pointNumSide"))
        For i As Integer = 0 To pointNumSide - 1
            DirectCast(Me.cmbAnglePoint0, ComboBox).Items.Add("No." + i.ToString)
            DirectCast(Me.cmbAnglePoint1, ComboBox).Items.Add("No." + i.ToString)
        Next


        '***コンボボックスの設定***
        DirectCast(Me.cmbSceneNo, ComboBox).DropDownStyle = DirectCast(ComboBoxStyle.DropDownList, ComboBoxStyle)
        ' DropDownList keeps the user from typing free text. SetRefUnitNo relies on every unit
        ' entry having the "n.label" form.
        DirectCast(Me.cmbUnitNo, ComboBox).DropDownStyle = DirectCast(ComboBoxStyle.DropDownList, ComboBoxStyle)
        DirectCast(Me.cmbAnglePoint0, ComboBox).DropDownStyle = DirectCast(ComboBoxStyle.DropDownList, ComboBoxStyle)
        DirectCast(Me.cmbAnglePoint1, ComboBox).DropDownStyle = DirectCast(ComboBoxStyle.DropDownList, ComboBoxStyle)

    End Sub

#End Region

#Region "データの更新と表示"

    ''' <summary>
    ''' 測定ユニット編集フォームにターゲットユニットデータを更新します.
    ''' </summary>
    ''' <returns>更新に成功した場合はTRUEを返します.</returns>
    ''' <remarks></remarks>
    Public Overrides Function UpdateTargetData() As Integer
        ' Setting updateFlag to 1 makes the scene and unit change handlers skip their write-back
        ' while the lists are rebuilt and their SelectedIndex is set.
        updateFlag = 1

        Call MakeSceneList()
        Call RefreshUnitList()
        Call SelectRefUnitNo()
        Call calcParameterRefresh()
        Call RefCtrlJudge()
        Call stageDataRefresh()

        RefCtrlJudge()
        JudgeConditionRefresh()

        ' ExpressionRefresh receives the cached _unitIdent and _machineType from before this
        ' update, with _machineType passed for both machine-type arguments. The cache is refreshed
        ' only after this call.
        ExpressionRefresh(_unitIdent, _machineType, _machineType)
        RefListPoint()
        RefListPointM()
        _machineType = CInt(UnitDataN("machineType"))
        _unitIdent = GetrefUnitIdent()


        RefComboBox()

        ' Clearing the flag lets the handlers react to user changes again. JudgeConditionRefresh
        ' then runs once more with the flag at 0. No Return statement is reached, so the function
        ' yields the Integer default of 0.
        updateFlag = 0
        JudgeConditionRefresh()
    End Function


    ''' <summary>
    ''' Builds the identifier of the referenced unit. A sceneNo of -1 means the current scene and
    ''' uses the single-argument overload; any other value uses the scene-and-unit overload.
    ''' </summary>
    Private Function GetrefUnitIdent() As String

        Dim SceneNo As Integer = CInt(UnitDataN("sceneNo"))
        Dim UnitNo As Integer = CInt(UnitDataN("unitNo"))
        Dim unitIdent As String

        If SceneNo = -1 Then
            unitIdent = FZ_FormBase.FZ_FormBase.GetUnitItemIdent(UnitNo)
        Else
            unitIdent = FZ_FormBase.FZ_FormBase.GetUnitItemIdent(SceneNo, UnitNo)
        End If

        Return unitIdent

    End Function

#End Region


#Region "ターゲットシーン時、ユニットNo、選択処理"
    ''' <summary>
    ''' シーンを選択されたときにコントロールにデータを設定します.
    ''' </summary>
    ''' <param name="sender">イベントの発生元です.</param>
    ''' <param name="e">イベントの情報です.</param>
    ''' <remarks></remarks>
    Private Sub cmbSceneNo_SelectedIndexChanged( _
    ByVal sender As System.Object, _
    ByVal e As System.EventArgs _
) Handles cmbSceneNo.SelectedIndexChanged
        ' Combo index 0 is the current scene, so the stored scene number is the index minus one.
        ' For example, picking index 3 ("2.title") stores 2, and index 0 stores -1. The unit list
        ' is then rebuilt for that scene.
        If updateFlag <> 1 Then
            UnitDataN("sceneNo") = cmbSceneNo.SelectedIndex - 1
            Call RefreshUnitList()
        End If
    End Sub

    ''' <summary>
    ''' ユニットNoを選択されたときにコントロールにデータを設定します.
    ''' </summary>
    ''' <param name="sender">イベントの発生元です.</param>
    ''' <param name="e">イベントの情報です.</param>
    ''' <remarks></remarks>
    Private Sub cmbUnitNo_SelectedIndexChanged( _
     ByVal sender As System.Object, _
     ByVal e As System.EventArgs _
    ) Handles cmbUnitNo.SelectedIndexChanged
        If updateFlag <> 1 Then
            ' Parses the selected entry into UnitDataN("unitNo") before the stage data is
            ' refreshed from it.
            Call SetRefUnitNo()
            Call stageDataRefresh()
        End If
    End Sub

    ''' <summary>
    ''' 参照するユニットの一覧を更新します.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RefreshUnitList()
        cmbUnitNo.Items.Clear()

        ' Unit numbers are probed upward from 0 until GetUnitItemIdent returns an empty
        ' identifier, with at most 10000 probes. Only stage-data and robot-data units are listed,
        ' but every other unit is still passed over without stopping the scan.
        For unitNo As Integer = 0 To 9999
            Dim unitIdent As String
            If UnitDataN("sceneNo") = -1 Then
                unitIdent = FZ_FormBase.FZ_FormBase.GetUnitItemIdent(unitNo)
            Else
                unitIdent = FZ_FormBase.FZ_FormBase.GetUnitItemIdent(CInt(UnitDataN("sceneNo")), unitNo)
            End If

            If unitIdent = "" Then
                Exit For
            End If

            If unitIdent = STAGEDATA_NAME Then
                ' A nonzero GetDisableUnit result prefixes the entry with "*". For example, a
                ' disabled stage unit 3 becomes "*3." followed by the stage text.
                If DisableUnit2.GetDisableUnit(CInt(UnitDataN("sceneNo")), unitNo) = 0 Then
                    cmbUnitNo.Items.Add(unitNo.ToString & "." & GetText("cmbUnitStage"))
                Else
                    cmbUnitNo.Items.Add("*" & unitNo.ToString & "." & GetText("cmbUnitStage"))
                End If
            ElseIf unitIdent = ROBOTDATA_NAME Then
                If DisableUnit2.GetDisableUnit(CInt(UnitDataN("sceneNo")), unitNo) = 0 Then
                    cmbUnitNo.Items.Add(unitNo.ToString & "." & GetText("cmbUnitRobot"))
                Else
                    cmbUnitNo.Items.Add("*" & unitNo.ToString & "." & GetText("cmbUnitRobot"))
                End If
            End If
        Next

        ' The placeholder keeps the list non-empty, so SelectedIndex = 0 below is always valid.
        If cmbUnitNo.Items.Count = 0 Then
            cmbUnitNo.Items.Add(GetText("cmbUnitNone"))
        End If
        ' Setting SelectedIndex raises cmbUnitNo_SelectedIndexChanged when the index actually
        ' changes. Outside an update, that handler writes unitNo from this first entry.
        cmbUnitNo.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' シーンの一覧を作成します.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub MakeSceneList()
        ' Entry 0 stands for the current scene, which shifts every real scene to index sceneNo +
        ' 1.
        cmbSceneNo.Items.Clear()
        cmbSceneNo.Items.Add(GetText("cmbCurrentScene"))

        For sceneNo As Integer = 0 To FZ_PanDAForm.FZ_PanDAForm.GetSceneCount() - 1
            cmbSceneNo.Items.Add(sceneNo.ToString & "." & FZ_PanDAForm.FZ_PanDAForm.GetSceneTitle(sceneNo))
        Next

        ' A saved scene number beyond the last scene falls back to -1 so the index below stays in
        ' range. For example, sceneNo 5 with 3 scenes becomes -1 and selects index 0. Values below
        ' -1 are not adjusted.
        If UnitDataN("sceneNo") > FZ_PanDAForm.FZ_PanDAForm.GetSceneCount() - 1 Then
            UnitDataN("sceneNo") = -1
        End If
        cmbSceneNo.SelectedIndex = CInt(UnitDataN("sceneNo")) + 1
    End Sub

    ''' <summary>
    ''' 選択されたユニットNoをユニットデータに設定します.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetRefUnitNo()
        Dim dotPos As Integer
        Dim startPos As Integer = 0
        Dim itemText As String = cmbUnitNo.SelectedItem.ToString

        ' A leading "*" marks a disabled unit, so the number then starts at position 1.
        If itemText.Substring(0, 1) <> "*" Then
            startPos = 0
        Else
            startPos = 1
        End If

        ' InStr is 1-based and returns 0 when no dot exists, so dotPos is the zero-based dot
        ' position, or -1 if there is none. For "*12.x", dotPos is 3 and the number is taken as
        ' Substring(1, 2) = "12". A dot at position 0 or a missing dot stores -1.
        dotPos = InStr(itemText, ".") - 1
        If dotPos > 0 Then
            UnitDataN("unitNo") = Val(itemText.Substring(startPos, dotPos - startPos))
        Else
            UnitDataN("unitNo") = -1
        End If
    End Sub

    ''' <summary>
    ''' ユニットデータのユニットNoに合わせて一覧を選択します.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SelectRefUnitNo()
        Dim index, dotPos As Integer
        Dim startPos As Integer = 0
        Dim itemText As String
        Dim unitNo As Integer

        ' Linear search for the first entry whose parsed number equals the stored unitNo, parsed
        ' the same way as in SetRefUnitNo.
        For index = 0 To cmbUnitNo.Items.Count - 1
            itemText = cmbUnitNo.Items(index).ToString

            If itemText.Substring(0, 1) <> "*" Then
                startPos = 0
            Else
                startPos = 1
            End If

            dotPos = InStr(itemText, ".") - 1
            If dotPos > 0 Then
                unitNo = CInt(Val(itemText.Substring(startPos, dotPos - startPos)))
            Else
                unitNo = -1
            End If

            If unitNo = UnitDataN("unitNo") Then
                cmbUnitNo.SelectedIndex = index
                Exit For
            End If
        Next

        ' A For loop that finishes without Exit For leaves index equal to Count. In that case no
        ' entry matched, so the first entry is selected and its number is written back to
        ' UnitDataN.
        If index = cmbUnitNo.Items.Count Then
            cmbUnitNo.SelectedIndex = 0
            Call SetRefUnitNo()
        End If
    End Sub

#End Region

#Region "参照データの表示"

    ''' <summary>
    ''' 参照データの表示をすべて非表示にします.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub HideAllRefData()
        ' Resets every reference-data group and the robot warning label to hidden.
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
        lblRobotWarn.Visible = False
    End Sub

    ''' <summary>
    ''' 軸の向きの表示文字列を取得します.
    ''' </summary>
    ''' <param name="axisKind">軸の向きです.</param>
    ''' <returns>表示文字列を返します.</returns>
    ''' <remarks></remarks>
    Private Function getAxisKind(ByVal axisKind As Integer) As String
        Dim kindText As String = ""

        ' Values matching none of the four axis constants return an empty string. getRotPolarVal
        ' behaves the same way for unmatched rotation values.
        Select Case axisKind
            Case X_POSITIVE
                kindText = GetText("lblAxisXPositive")
            Case X_NEGATIVE
                kindText = GetText("lblAxisXNegative")
            Case Y_POSITIVE
                kindText = GetText("lblAxisYPositive")
            Case Y_NEGATIVE
                kindText = GetText("lblAxisYNegative")
        End Select

        Return kindText
    End Function

    ''' <summary>
    ''' 回転方向の表示文字列を取得します.
    ''' </summary>
    ''' <param name="rotPolarValue">回転方向です.</param>
    ''' <returns>表示文字列を返します.</returns>
    ''' <remarks></remarks>
    Private Function getRotPolarVal(ByVal rotPolarValue As Integer) As String
        Dim polarText As String = ""

        Select Case rotPolarValue
            Case ROT_POSITIVE
                polarText = GetText("lblPositive")
            Case ROT_NEGATIVE
                polarText = GetText("lblNegative")
        End Select

        Return polarText
    End Function

    ''' <summary>
    ''' カメラの移動軸の表示文字列を取得します.
    ''' </summary>
    ''' <returns>表示文字列を返します.</returns>
    ''' <remarks></remarks>
    Private Function getCamMoveAxis() As String
        Dim moveAxisText As String = ""
        Dim moveAxis As Integer
        Dim camMoveX As Integer = CInt(UnitDataN("cameraMoveAxisX"))
        Dim camMoveY As Integer = CInt(UnitDataN("cameraMoveAxisY"))
        Dim machineType As Integer = CInt(UnitDataN("machineType"))

        moveAxis = CInt(UnitDataN("moveAxis"))

        ' For machine types 5 and 6, moveAxis chooses a single axis: 0 ignores the Y flag and 1
        ' ignores the X flag. For example, type 5 with moveAxis 0 and both flags at 1 yields the
        ' X-only text.
        If (machineType = 6 Or machineType = 5) And moveAxis = 0 Then
            camMoveY = 0
        End If
        If (machineType = 6 Or machineType = 5) And moveAxis = 1 Then
            camMoveX = 0
        End If

        ' The flags count as set only when they equal 1 exactly. Any other value is treated as not
        ' moving.
        If camMoveX = 1 And camMoveY = 1 Then
            moveAxisText = GetText("lblMoveAxisXY")
        ElseIf camMoveX = 1 Then
            moveAxisText = GetText("lblMoveAxisX")
        ElseIf camMoveY = 1 Then
            moveAxisText = GetText("lblMoveAxisY")
        Else
            moveAxisText = GetText("lblMoveAxisNone")
        End If

        Return moveAxisText
    End Function

    ''' <summary>
    ''' 計算パラメータの表示を更新します.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub calcParameterRefresh()
        ' Every setting group except the measurement type is hidden first. Then a measureType of 0
        ' goes to RefCtrlEdge, and any other value goes to RefCtrlMulti.
        grpMeasType.Visible = True
        grpCurrentSettingUVW.Visible = False
        grpCurrentSettingUVWR.Visible = False
        grpCurrentSettingXY.Visible = False
        grpCurrentSettingXYT.Visible = False
        grpCurrentSettingXT.Visible = False
        grpCurrentSettingXorY.Visible = False
        grpPosSetM.Visible = False
        grpMatchingMethod.Visible = False
        grpNoiseIgnoreSetting.Visible = False
        grpPosSet.Visible = False
        grpAngleSet.Visible = False

        If UnitDataN("measureType") = 0 Then
            Call RefCtrlEdge()
        Else
            Call RefCtrlMulti()
        End If
    End Sub

#End Region

End Class
