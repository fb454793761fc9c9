' Settings form that localizes its captions, lets the user pick a reference scene and unit, and
' turns stored unit-data codes into display text. Load calls InitControl, and UpdateTargetData
' fills the scene and unit combos, selects the stored unit and shows the destination values. While
' that refresh runs, updateFlag = 1 makes the combo handlers ignore the selection events it
' causes. User picks are written back into UnitDataN ("sceneNo" and "unitNo"), which
' GetrefUnitIdent later reads to build the reference identifier. The other helpers map numeric
' codes held in UnitDataN to localized labels through GetText.
Imports ProcItemForm
Imports FZ_CustomControl
Imports FZ_PanDASupport
Imports FZ_PanDAConst
Imports FZ_UnitData
Imports FZ_FormBase

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    ''' Captions and combo styles are set up first, and only then is the tab dropdown bound to
    ''' tcNormal.
    ''' </summary>
    Private Sub NormalForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' コントロールを初期化します。
        Call InitControl()

        '「基本設定」タブにタブドロップダウンを代入
        tsbNormal.TabControl = tcNormal
    End Sub

    ''' <summary>
    ''' OKボタンが押された時の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' DialogResult is set before Close, so code that opened the form with ShowDialog receives
        ' OK.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK

        ' フォームを閉じます。
        Me.Close()
    End Sub

    ''' <summary>
    ''' Cancelボタンが押された時の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Same pattern as OK: the caller sees Cancel once the form closes.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

        ' フォームを閉じます。
        Me.Close()
    End Sub

    ''' <summary>
    ''' コントロールの初期化するメソッド
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitControl()

        ' Several boxes in different groups reuse the same resource key, for example
        ' calcBoxCaptionBfX, so matching axes show the same caption in every group.
        apRobotSetting.Text = GetText("UsedMachine")
        apOutputPara.Text = GetText("OutputParameter")
        apAmendPara.Text = GetText("AmendParameter")

        calcBoxPositionX.Caption = GetText("calcBoxPositionX")
        calcBoxPositionY.Caption = GetText("calcBoxPositionY")
        calcBoxPositionAngle.Caption = GetText("calcBoxPositionAngle")

        calBoxdestAxisX.Caption = GetText("calcBoxCaptionAfX")
        calBoxdestAxisY.Caption = GetText("calcBoxCaptionAfY")
        calBoxSrcAxisX.Caption = GetText("calcBoxCaptionBfX")
        calBoxSrcAxisY.Caption = GetText("calcBoxCaptionBfY")

        calBoxTHsrcAxisX.Caption = GetText("calcBoxCaptionBfX")
        calBoxTHsrcAxisY.Caption = GetText("calcBoxCaptionBfY")
        calBoxTHdestAxisAngle.Caption = GetText("calcBoxCaptionAfAngle")
        calBoxTHdestAxisX.Caption = GetText("calcBoxCaptionAfX")
        calBoxTHdestAxisY.Caption = GetText("calcBoxCaptionAfY")

        calBoxUVWAxisU.Caption = GetText("calcBoxCaptionBfU")
        calBoxUVWAxisV.Caption = GetText("calcBoxCaptionBfV")
        calBoxUVWAxisW.Caption = GetText("calcBoxCaptionBfW")
        calBoxUVWdestU.Caption = GetText("calcBoxCaptionAfU")
        calBoxUVWdestV.Caption = GetText("calcBoxCaptionAfV")
        calBoxUVWdestW.Caption = GetText("calcBoxCaptionAfW")

        calBoxUVWRSrcU.Caption = GetText("calcBoxCaptionBfU")
        calBoxUVWRSrcV.Caption = GetText("calcBoxCaptionBfV")
        calBoxUVWRSrcW.Caption = GetText("calcBoxCaptionBfW")
        calBoxUVWRSrcR.Caption = GetText("calcBoxCaptionBfR")

        calBoxUVWRDestU.Caption = GetText("calcBoxCaptionAfU")
        calBoxUVWRDestV.Caption = GetText("calcBoxCaptionAfV")
        calBoxUVWRDestW.Caption = GetText("calcBoxCaptionAfW")
        calBoxUVWRDestR.Caption = GetText("calcBoxCaptionAfR")

        calBoxTHsrcAxisX2.Caption = GetText("calcBoxCaptionBfX")
        calBoxTHsrcAxisY2.Caption = GetText("calcBoxCaptionBfY")
        calBoxTHsrcAxisAngle2.Caption = GetText("calcBoxCaptionBfAngle")
        calBoxTHdestAxisX2.Caption = GetText("calcBoxCaptionAfX")
        calBoxTHdestAxisY2.Caption = GetText("calcBoxCaptionAfY")
        calBoxTHdestAxisAngle2.Caption = GetText("calcBoxCaptionAfAngle")

        calAFAxisXorYX.Caption = GetText("calcBoxCaptionAfX")
        calAFAxisXorYY.Caption = GetText("calcBoxCaptionAfY")
        calBFAxisXorYX.Caption = GetText("calcBoxCaptionBfX")
        calBFAxisXorYY.Caption = GetText("calcBoxCaptionBfY")

        calBoxSrcAxisX3.Caption = GetText("calcBoxCaptionBfX")
        calBoxSrcAxisY3.Caption = GetText("calcBoxCaptionBfY")
        calBoxSrcAxisYaw.Caption = GetText("calcBoxCaptionBfYaw")
        calBoxSrcAxisPitch.Caption = GetText("calcBoxCaptionBfPitch")
        calBoxSrcAxisRoll.Caption = GetText("calcBoxCaptionBfRoll")

        calBoxDestAxisX3.Caption = GetText("calcBoxCaptionAfX")
        calBoxDestAxisY3.Caption = GetText("calcBoxCaptionAfY")
        calBoxDestAxisYaw.Caption = GetText("calcBoxCaptionAfYaw")
        calBoxDestAxisPitch.Caption = GetText("calcBoxCaptionAfPitch")
        calBoxDestAxisRoll.Caption = GetText("calcBoxCaptionAfRoll")

        '修正前UVW
        grpbfAmendUVWR.Location = New Point(13, 120)
        '修正後UVW
        grpafAmendUVWR.Location = New Point(13, 285)

        'コンボボックスのリスト選択を無効化する
        cmbSceneNo.DropDownStyle = ComboBoxStyle.DropDownList
        ' With DropDownList the user can only pick existing items and cannot type text, so
        ' SelectedItem is always one of the list entries parsed by SetRefUnitNo and
        ' SelectRefUnitNo.
        cmbUnitNo.DropDownStyle = ComboBoxStyle.DropDownList
    End Sub

    ''' <summary>
    ''' データ更新時の処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function UpdateTargetData() As Integer

        ' The flag must be set before the lists are rebuilt. Otherwise each programmatic selection
        ' change would reach cmbSceneNo_SelectedIndexChanged or cmbUnitNo_SelectedIndexChanged and
        ' overwrite the stored sceneNo or unitNo while the lists are half built. The scene list is
        ' filled before the unit list, and the unit list before the stored unit is selected.
        updateFlag = 1
        Call MakeSceneList()
        Call RefreshUnitList()
        Call SelectRefUnitNo()

        Call RefreshData()
        ' Clearing the flag after RefreshData makes later user selections update UnitDataN again.
        ' activateFlag is then set to 1.
        updateFlag = 0
        activateFlag = 1

        ' The "0.0000" format always shows four decimals, so a stored 12.5 is displayed as
        ' "12.5000".
        lbPositionXValue.Text = Format(Me.UnitDataN("destPositionX"), "0.0000").ToString
        lbPositionYValue.Text = Format(Me.UnitDataN("destPositionY"), "0.0000").ToString
        lbAngleValue.Text = Format(Me.UnitDataN("destAngle"), "0.0000").ToString


    End Function

    ''' <summary>
    ''' 参照ユニット取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetrefUnitIdent() As String

        Dim refSceneNo As Integer
        Dim refUnitNo As Integer
        Dim refUnitIdent As String

        ' A sceneNo of -1 selects the single-argument GetUnitItemIdent overload, which takes only
        ' the unit number. Any other value passes both scene and unit.
        refSceneNo = Me.UnitDataN("sceneNo")
        refUnitNo = Me.UnitDataN("unitNo")
        'refSceneNoが-1⇒同一シーンの場合
        If refSceneNo = -1 Then
            refUnitIdent = FZ_FormBase.FZ_FormBase.GetUnitItemIdent(refUnitNo)
        Else
            refUnitIdent = FZ_FormBase.FZ_FormBase.GetUnitItemIdent(refSceneNo, refUnitNo)
        End If

        Return refUnitIdent
    End Function

    ''' <summary>
    ''' A WinForms control has only one parent, so adding btnOK and btnCancel to the selected page
    ''' moves them off the page that held them before. The check skips the move when SelectedIndex
    ''' is -1, meaning no tab is selected.
    ''' </summary>
    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged
        Dim TabIndex As Integer
        TabIndex = tcNormal.SelectedIndex
        If TabIndex >= 0 Then
            tcNormal.TabPages(TabIndex).Controls.Add(btnOK)
            tcNormal.TabPages(TabIndex).Controls.Add(btnCancel)
        End If
    End Sub
    ''' <summary>
    ''' シーンが変わった場合の処理
    ''' 参照情報名（対象ユニットセレクト）を更新
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmbSceneNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSceneNo.SelectedIndexChanged

        If updateFlag = 1 Then Return
        ' The stored scene is the combo index minus one. The first entry therefore stores -1, the
        ' value GetrefUnitIdent treats as the same scene, and index 3 stores scene 2.
        Me.UnitDataN("sceneNo") = cmbSceneNo.SelectedIndex - 1
        Call RefreshUnitList()
    End Sub
    ''' <summary>
    ''' リスト選択イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmbUnitNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbUnitNo.SelectedIndexChanged
        ' Ignored during UpdateTargetData so that list rebuilding does not overwrite the stored
        ' unit number.
        If updateFlag = 1 Then Return

        'リスト選択値を新しい選択値に更新する。
        SetRefUnitNo()

        'データの基本項目表示更新
        Call RefreshData()
    End Sub
    ''' <summary>
    ''' 保存されている参照ユニットを、リストのユニットに初期設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SelectRefUnitNo()

        ' Each item is read as an optional leading "*", a unit number, then ".". For "*12.Search",
        ' InStr returns 4, so pos = 3, selpos = 1, and Substring(1, 2) gives "12". For
        ' "12.Search", pos = 2 and Substring(0, 2) gives "12". If there is no "." or it is the
        ' first character, pos is 0 or less and the unit is -1.
        Dim pos As Integer
        Dim selpos As Integer = 0
        Dim i As Integer
        Dim st As String
        Dim refUnitNo As Integer

        For i = 0 To cmbUnitNo.Items.Count - 1
            st = cmbUnitNo.Items(i).ToString
            If st.Substring(0, 1) <> "*" Then
                selpos = 0
            Else
                selpos = 1
            End If
            pos = InStr(st, ".") - 1
            If pos > 0 Then
                refUnitNo = Val(st.Substring(selpos, pos - selpos))
            Else
                refUnitNo = -1
            End If
            ' The first item whose parsed number equals the stored unitNo is selected, and the
            ' loop stops there.
            If refUnitNo = Me.UnitDataN("unitNo") Then
                cmbUnitNo.SelectedIndex = i
                Exit For
            End If
        Next

        '登録データN-1がない場合、最新のユニットを選択する。
        If i = cmbUnitNo.Items.Count Then
            cmbUnitNo.SelectedIndex = 0
            Call SetRefUnitNo()
        End If

    End Sub

    ''' <summary>
    ''' リスト選択値を新しい選択値に更新する。
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetRefUnitNo()
        Dim pos As Integer
        Dim st As String
        Dim selpos As Integer = 0

        ' This uses the same "*"/"." parsing as SelectRefUnitNo, but writes the result into
        ' UnitDataN("unitNo"), or -1 when no valid number precedes the ".". Val returns a Double,
        ' which is converted to Integer on assignment.
        st = cmbUnitNo.SelectedItem.ToString

        If st.Substring(0, 1) <> "*" Then
            selpos = 0
        Else
            selpos = 1
        End If
        pos = InStr(st, ".") - 1
        If pos > 0 Then
            Me.UnitDataN("unitNo") = Val(st.Substring(selpos, pos - selpos))
        Else
            Me.UnitDataN("unitNo") = -1
        End If
    End Sub
    ''' <summary>
    ''' 極性種類取得
    ''' </summary>
    ''' <param name="rotPolarValue"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function getRotPolarVal(ByVal rotPolarValue As Integer) As String
        ' Any value other than ROT_POSITIVE or ROT_NEGATIVE returns the empty string.
        Dim rotPolarVal As String = ""

        Select Case rotPolarValue
            Case ROT_POSITIVE
                rotPolarVal = GetText("lblPositive")
            Case ROT_NEGATIVE
                rotPolarVal = GetText("lblNegative")
        End Select

        Return rotPolarVal
    End Function
    ''' <summary>
    ''' 軸種類取得
    ''' </summary>
    ''' <param name="axisKind"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function getAxisKind(ByVal axisKind As Integer) As String
        ' Only the four X/Y sign codes are mapped to labels. Any other axisKind returns the empty
        ' string.
        Dim AxisKindVal As String = ""


        Select Case axisKind
            Case X_POSITIVE
                AxisKindVal = GetText("lblAxisXPositive")
            Case X_NEGATIVE
                AxisKindVal = GetText("lblAxisXNegative")
            Case Y_POSITIVE
                AxisKindVal = GetText("lblAxisYPositive")
            Case Y_NEGATIVE
                AxisKindVal = GetText("lblAxisYNegative")
        End Select
        Return AxisKindVal
    End Function


    ''' <summary>
    ''' カメラ移動軸取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function getCamMoveAxis() As String
        Dim camMoveAxys As String = ""
        Dim camMoveAxisX As Integer
        Dim camMoveAxisY As Integer
        Dim machineType As Integer
        Dim moveAxis As Integer


        ' The camera axis flags count as enabled only when they equal 1. For the STAGE_TX and
        ' STAGE_XT machine types, moveAxis clears the flag of the other axis. For example, with
        ' both flags at 1, STAGE_TX and MOVEAXIS_X, the Y flag becomes 0 and the result is the
        ' "lblAxisX" text.
        camMoveAxisX = Me.UnitDataN("cameraMoveAxisX")
        camMoveAxisY = Me.UnitDataN("cameraMoveAxisY")
        machineType = Me.UnitDataN("machineType")
        moveAxis = Me.UnitDataN("moveAxis")
        If (machineType = STAGE_TX Or machineType = STAGE_XT) And moveAxis = MOVEAXIS_X Then
            camMoveAxisY = 0
        ElseIf (machineType = STAGE_TX Or machineType = STAGE_XT) And moveAxis = MOVEAXIS_Y Then
            camMoveAxisX = 0
        End If

        ' Both axes enabled is checked first, so XY wins over a single axis. If neither flag is 1,
        ' the result is "lblAxisNone".
        If camMoveAxisX = 1 And camMoveAxisY = 1 Then
            camMoveAxys = GetText("lblAxisXY")
        ElseIf camMoveAxisX = 1 Then
            camMoveAxys = GetText("lblAxisX")
        ElseIf camMoveAxisY = 1 Then
            camMoveAxys = GetText("lblAxisY")
        Else
            camMoveAxys = GetText("lblAxisNone")
        End If

        Return camMoveAxys
    End Function

    ''' <summary>
    ''' 参照データ表示をすべて非表示にする
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub HideAllRefData()
        ' Every data group and every before/after amendment group listed here is set invisible.
        ' Nothing in this method makes any of them visible again.
        grpDataXY.Visible = False
        grpDataXYT.Visible = False
        grpDataXYL.Visible = False
        grpDataUVW.Visible = False
        grpDataUVWR.Visible = False
        grpDataXYZ.Visible = False
        grpDataXYZR.Visible = False
        grpDataXYZWPR.Visible = False
        grpbfAmendXY.Visible = False
        grpbfAmendXYθ.Visible = False
        grpbfAmendUVW.Visible = False
        grpbfAmendUVWR.Visible = False
        grpafAmendXY.Visible = False
        grpafAmendXYθ.Visible = False
        grpafAmendUVW.Visible = False
        grpafAmendUVWR.Visible = False
        grpDataXT.Visible = False
        grpDataXL.Visible = False
        grpafAmendXT.Visible = False
        grpbfAmendXT.Visible = False
        grpDataXorY.Visible = False
        grpafAmendXorY.Visible = False
        grpbfAmendXorY.Visible = False
        grpbfAmendXYZWPR.Visible = False
        grpafAmendXYZWPR.Visible = False
    End Sub


End Class
