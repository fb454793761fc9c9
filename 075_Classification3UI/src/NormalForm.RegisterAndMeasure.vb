' Handles the registration and measurement pages of the form by reading and writing named values
' through UnitDataN and SetUnitData. Button handlers write request values, read back a result
' code, and either update labels or show a localized MessageDialog. Parameter-change handlers show
' lblModelRegWarnMsg, which only a successful registration hides again. Each auto checkbox handler
' enables or disables its paired slider or value control from the stored flag. The detail and back
' buttons swap two panels and call setImageSubNo so the displayed image follows the visible panel.
Imports FZ_CustomControl

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region "形状登録"
    Private Sub btnRegist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegist.Click

        '   Unit の書き込み
        '   modelRegist
        UnitDataN("modelRegist") = 0
        '   inputTypeFlag
        '       (0.Model   1.初期化中   2.実行)
        UnitDataN("inputTypeFlag") = 1
        ' The result code is read only after modelRegist and inputTypeFlag are written. Zero is
        ' success, ERROR_MEMORY gives a four-line memory message, and any other value gives the
        ' generic registration error.
        If UnitDataN("modelRegistorResult") = 0 Then
            Dim pageNum As Integer = tcNormal.SelectedIndex

            ' On success the reference points, model edge level and sub-pixel level are reset, and
            ' all stale-model warnings are cleared.
            resetRefPoints()
            resetEdgeLevelModel()
            resetSubPixelLevel()

            lblModelRegWarnMsg.Visible = False
            lblModelRegWarnMsg2.Visible = False
            figsetModel.CautionMessage = ""
        ElseIf UnitDataN("modelRegistorResult") = ERROR_MEMORY Then
            Dim errMsgTxt As String = GetText("MessageModelErrorMemory1") + vbNewLine + _
                                    GetText("MessageModelErrorMemory2") + vbNewLine + _
                                    GetText("MessageModelErrorMemory3") + vbNewLine + _
                                    GetText("MessageModelErrorMemory4")

            Dim errTitle As String = GetText("MsgboxTitle")
            'メッセージ表示
            MessageDialog.Show(errMsgTxt, errTitle, MessageBoxButtons.OK)

        Else
            MessageDialog.Show(GetText("MessageModelRegisterError"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
        End If
        ' The image is redrawn whatever the registration outcome.
        imgMain.Refresh()
    End Sub

#Region "パラメータ変更時のｲﾍﾞﾝﾄ処理"
    Private Sub stdsetMidPosition_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stdsetMidPosition.ValueChanged
        ' Shows the warning that the registered model no longer matches the settings. It stays
        ' visible until a registration succeeds.
        lblModelRegWarnMsg.Visible = True
    End Sub


    Private Sub chkModelEdgeAuto_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkModelEdgeAuto.CheckStateChanged
        ' The stored flag is read instead of the checkbox state. A value of 0 keeps the slider
        ' editable, and any nonzero value locks it.
        If UnitDataN("edgeLevelModelAuto") = 0 Then
            sldEdgeLevelModel.Enabled = True
        Else
            sldEdgeLevelModel.Enabled = False
        End If
    End Sub
#End Region
#End Region

    Private Sub ValueSetControl1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ValueSetControl1.ValueChanged
        lblModelRegWarnMsg.Visible = True
    End Sub

    Private Sub btnMeassure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMeassure.Click
        '       auto meassure
        Dim autoMeasure As Integer = SetUnitData("autoMeasure", 0)
        '   -12 メモリー取得失敗
        If autoMeasure = -12 Then
            Dim errMsgTxt As String = GetText("MessageMemoryNG5")

            Dim errTitle As String = GetText("MsgboxTitle")
            'メッセージ表示
            MessageDialog.Show(errMsgTxt, errTitle, MessageBoxButtons.OK)
            Exit Sub
        End If

        RefreshMeasureResult()
        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Public so it can be called from outside this handler. Each value is shown with exactly four
    ''' decimals, so 12.3 is shown as "12.3000".
    ''' </summary>
    Public Sub RefreshMeasureResult()
        '       correlation
        lblCorrVal.Text = Format(UnitDataN("correlation"), "0.0000")
        '       x
        lblSearchXVal.Text = Format(UnitDataN("x"), "0.0000")
        '       y
        lblSearchYVal.Text = Format(UnitDataN("y"), "0.0000")
        '       angle
        lblSearchAngleVal.Text = Format(UnitDataN("angle"), "0.0000")
    End Sub

    Private Sub btnMeasureDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMeasureDetail.Click
        '   自動計測/ 詳細設定見切り替え
        GroupPanel3.Visible = False
        ' chkEispDdgeImage stays disabled while the detail panel is shown, and
        ' btnMeasureBack_Click enables it again.
        grpDetailCondition.Visible = True
        chkEispDdgeImage.Enabled = False

        '       表示切り替え
        setImageSubNo()
    End Sub


    Private Sub chkMeasEdgeAuto_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMeasEdgeAuto.CheckStateChanged
        If UnitDataN("edgeLevelMeasAuto") = 0 Then
            sldEdgeLevelMeas.Enabled = True
        Else
            sldEdgeLevelMeas.Enabled = False
        End If
    End Sub

    Private Sub chkComplexBackGround_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkComplexBackGround.CheckStateChanged
        ' On WinCE, turning complex background on always warns. On other platforms it warns only
        ' when changeSize is also 1. The two messages differ only in their first line.
        If CInt(UnitDataN("complexBackGround")) = 1 And System.Environment.OSVersion.Platform = System.PlatformID.WinCE Then

            Dim mssgText As String = GetText("ComplexBackGroundMessage1") + vbNewLine + _
                                    GetText("ComplexBackGroundMessage2") + vbNewLine + _
                                    GetText("ComplexBackGroundMessage3") + vbNewLine + _
                                    GetText("ComplexBackGroundMessage4") + vbNewLine + _
                                    GetText("ComplexBackGroundMessage5") + vbNewLine + " "
            Dim msgTitle As String = GetText("MsgboxTitleWarning")
            'メッセージ表示
            MessageDialog.Show(mssgText, msgTitle, MessageBoxButtons.OK)
        ElseIf CInt(UnitDataN("complexBackGround")) = 1 And CInt(UnitDataN("changeSize")) = 1 And Not (System.Environment.OSVersion.Platform = System.PlatformID.WinCE) Then

            '       輪郭抽出精度が低い旨をメッセージ表示する。
            Dim mssgText As String = GetText("ComplexBackGroundMessage0") + vbNewLine + _
                                    GetText("ComplexBackGroundMessage2") + vbNewLine + _
                                    GetText("ComplexBackGroundMessage3") + vbNewLine + _
                                    GetText("ComplexBackGroundMessage4") + vbNewLine + _
                                    GetText("ComplexBackGroundMessage5") + vbNewLine + " "
            Dim msgTitle As String = GetText("MsgboxTitleWarning")
            'メッセージ表示
            MessageDialog.Show(mssgText, msgTitle, MessageBoxButtons.OK)

        End If

    End Sub

    ''' <summary>
    ''' Reverses btnMeasureDetail_Click by restoring the main panel and the edge image checkbox.
    ''' </summary>
    Private Sub btnMeasureBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMeasureBack.Click
        '   自動計測/ 詳細設定見切り替え
        GroupPanel3.Visible = True
        grpDetailCondition.Visible = False
        chkEispDdgeImage.Enabled = True

        '       表示切り替え
        setImageSubNo()
    End Sub

#Region "アィデール表示"
    ''' <summary>
    ''' Both display checkboxes share this handler, so the image and both error labels update
    ''' together.
    ''' </summary>
    Private Sub chkImageMemError_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDispStability.CheckStateChanged, chkEispDdgeImage.CheckStateChanged
        '       表示更新
        imgMain.Refresh()
        memoryErrorDisp()
    End Sub

    ''' <summary>
    ''' Each error label is visible only when its checkbox is checked and its stored error value is
    ''' exactly -1.
    ''' </summary>
    Private Sub memoryErrorDisp()
        '       edge memory error
        If chkEispDdgeImage.Checked And UnitDataN("getEdgeImageDispError") = -1 Then
            lblEdgeDispError.Visible = True
        Else
            lblEdgeDispError.Visible = False

        End If

        '           model memory error
        If chkDispStability.Checked And UnitDataN("getModelDispError") = -1 Then
            lblModelDispError.Visible = True
        Else
            lblModelDispError.Visible = False

        End If
    End Sub
#End Region

    Private Sub lblCandidateLvRoughAuto_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblCandidateLvRoughAuto.CheckStateChanged
        ' Uses the same pattern as the edge-level handlers: 0 enables the manual rough candidate
        ' level, and any other value disables it.
        If UnitDataN("candidateLevelRoughAuto") = 0 Then
            valCandidateLvRough.Enabled = True
        Else
            valCandidateLvRough.Enabled = False
        End If

    End Sub
End Class
