' A settings dialog for a difference-extraction unit. On load it localizes the captions, reads
' stored unit data (camera size, mode, DI code, switching mode) into the controls, and only then
' raises bInit, so most change handlers stay silent during setup. Switching tabs moves the shared
' OK/Cancel buttons, image window and toolbar onto the active page, binds the figure editor to the
' image only on tab 1, and picks a drawing sub-number for the window. A figure edit is compared
' with the figure stored in the unit; on mismatch the stored figure is put back. The stored model
' state decides whether the caution message is shown.
Imports FZ_CustomControl
Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm
#Region "定数宣言"
    Const HELPFILE As String = "msr_imagedifference.html"   'ヘルプファイル名
#End Region
    ''' <summary>
    ''' Stays False until Load has run InitControl and wired the tab strip; handlers that check it
    ''' return early, so setting slider ranges and combo indices during setup triggers no redraw or
    ''' caution.
    ''' </summary>
    Private bInit As Boolean = False
    ''' <summary>
    ''' Values for imgMain.subNo that pick what the window draws: common view by default, output
    ''' image on tab 2, extract image on tab 3 and when OK is pressed.
    ''' </summary>
    Private Const SUBNO_COMMON As Integer = 10000
    Private Const SUBNO_COMMON_OUTPUTIMAGE As Integer = 40000
    Private Const SUBNO_COMMON__EXTRACTIMAGE As Integer = 50000

    Private Sub NormalForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        imgMain.magnification = -1.0F
        imgMain.unitNo = Me.unitNo
        ' The figure editor starts detached and is only bound to the image window while tab 1 is
        ' selected.
        figsetModel.ImageWindow = Nothing
        '初期化の実行
        InitControl()
        tsbNormal.TabControl = tcNormal
        ' Set after InitControl so that events raised by its control assignments are ignored by
        ' the guarded handlers.
        bInit = True

        ' Applied after InitControl has assigned the stored indices, so the combos only allow
        ' picking from their lists.
        cmbSelectChanging.DropDownStyle = ComboBoxStyle.DropDownList
        cmbSelectDICode.DropDownStyle = ComboBoxStyle.DropDownList
        cmbSelectMode.DropDownStyle = ComboBoxStyle.DropDownList

        '共通の描画を行う
        imgMain.subNo = SUBNO_COMMON
    End Sub
    ''' <summary>
    ''' OK
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = DialogResult.OK
        ' The window is switched to the extract-image drawing and refreshed before the dialog
        ' closes.
        imgMain.subNo = SUBNO_COMMON__EXTRACTIMAGE
        imgMain.Refresh()       '更新

        Me.Close()
    End Sub
    ''' <summary>
    ''' キャンセル
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
    ''' <summary>
    ''' タブにメインイメージを渡す
    ''' </summary>
    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged
        ' SelectedIndexChanged can fire while the form is still being built, and that is ignored
        ' here.
        If Not bInit Then Return
        Dim tabIndex As Integer = Me.tcNormal.SelectedIndex
        If tabIndex >= 0 Then
            ' A control has only one parent, so adding the shared buttons, image window and
            ' toolbar to the selected page moves them off the previous page.
            Me.tcNormal.TabPages(tabIndex).Controls.Add(Me.btnOK)
            Me.tcNormal.TabPages(tabIndex).Controls.Add(Me.btnCancel)
            Me.tcNormal.TabPages(tabIndex).Controls.Add(Me.imgMain)
            Me.tcNormal.TabPages(tabIndex).Controls.Add(Me.imgMainToolStrip)
        End If
        ' Tab 1 is the only page where the figure editor draws on the image window; every other
        ' page detaches it.
        If tabIndex = 1 Then
            'ウインドウとの関連付け
            figsetModel.ImageWindow = imgMain

            ' One-element buffer for GetUnitFigure, which returns the figure stored for unit 0 and
            ' its kind; the kind is copied into the editor.
            Dim Figures() As Integer = New Integer(0) {}
            Dim figuretype As Integer
            GetUnitFigure(0, figuretype, Figures)
            figsetModel.FigureKind = figuretype
            If (Figures(0) And &HFFFF0000) = 0 Then
            End If
        Else
            figsetModel.ImageWindow = Nothing
        End If

        ' Drawing mode per tab: 2 gives the output image, 3 the extract image, and any other index
        ' the common view.
        If tabIndex = 2 Then
            imgMain.subNo = SUBNO_COMMON_OUTPUTIMAGE
        ElseIf tabIndex = 3 Then
            imgMain.subNo = SUBNO_COMMON__EXTRACTIMAGE
        Else  '共通の描画を行う
            imgMain.subNo = SUBNO_COMMON
        End If
    End Sub
    Private Sub InitControl()
        ' The camera colour format of image 0 is stored in unit data.
        Me.set_UnitDataN("cameraColor", GetImageFormat(0))

        btnOK.Text = GetText("OK")
        btnCancel.Text = GetText("Cancel")

        '2008/03/06
        grpModel.TitleText = GetText("ModelParam")
        tabModel.Text = GetText("ModelRegist")
        tabDiffImage.Text = GetText("DiffImageDisp")
        tabColor.Text = GetText("CollorSetting")

        chkAriaKensa.Text = GetText("BoundaryInspec")
        chkSeikika.Text = GetText("Normalization")
        LabelEx2.Text = GetText("Boundarylevel")
        chkperturbation.Text = GetText("Perturbation")
        sldDiff.Title = GetText("Difference")
        grpHosei.TitleText = GetText("RevisionProcess")
        grpDiffParameter.TitleText = GetText("DiffParam")

        tabmode.Text = GetText("Actionmode")
        grpMode.TitleText = GetText("Actionmode")
        LabelEx1.Text = GetText("Measuremode")
        LabelEx3.Text = GetText("InputDICode")
        LabelEx4.Text = GetText("NextMeasureProc")

        ' The editor accepts at most 8 figures.
        figsetModel.FigureMax = 8

        Dim width, height As Integer

        ' Level is an integer from 0 to 9 in steps of 1.
        With valLevel
            .MinValue = 0       '最小値
            .MaxValue = 9       '最大値
            .DecimalDigits = 0  '小数点表示
            .Interval = 1     '変更間隔
        End With
        ' Difference threshold range is 0 to 255.
        With sldDiff
            .MinValue = 0       '最小値
            .MaxValue = 255       '最大値
        End With
        '画像サイズの取得
        If Me.GetImageSize(0, width, height) = 0 Then
            Me.set_UnitDataN("cameraWidth", width)
            Me.set_UnitDataN("cameraHeight", height)
        Else
            width = 640
            height = 480
            Me.set_UnitDataN("cameraWidth", width)
            Me.set_UnitDataN("cameraHeight", height)
        End If

        ' Stored indices are restored as they are. Setting cmbSelectDICode also raises its
        ' unguarded handler, which writes the same DIcode straight back.
        cmbSelectMode.SelectedIndex = CInt(get_UnitDataN("modekind"))
        cmbSelectDICode.SelectedIndex = CInt(get_UnitDataN("DIcode"))
        cmbSelectChanging.SelectedIndex = CInt(get_UnitDataN("changingmodekind"))

        ' Same rule as the mode handler: the DI code combo is enabled only in mode 1 and the
        ' switching combo only in mode 2.
        cmbSelectDICode.Enabled = False
        cmbSelectChanging.Enabled = False
        If (cmbSelectMode.SelectedIndex = 1) Then
            cmbSelectDICode.Enabled = True
        ElseIf cmbSelectMode.SelectedIndex = 2 Then
            cmbSelectChanging.Enabled = True
        End If

        UpdateMessage()

    End Sub
    ''' <summary>
    ''' データ設定とイメージの更新
    ''' </summary>
    Public Overrides Function UpdateTargetData() As Integer
        '入力(画像)データN->コントローラへの対応付け
        cmbSelectDICode.SelectedIndex = CInt(get_UnitDataN("DIcode"))
        '対応したデータのウインドウへの設定とウインドウ更新
        imgMain.Invalidate()

        ' After DIcode is re-read into its combo and the window is invalidated, the caution is
        ' refreshed from the stored model state.
        UpdateMessage()

    End Function

    Private Sub sldDiff_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sldDiff.ValueChanged
        ' Redraws the image with the new difference value once setup is done.
        If Not bInit Then Return
        imgMain.Refresh()       '更新
    End Sub

    Private Sub rdoCorr_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not bInit Then Return
        imgMain.Refresh()       '更新
    End Sub

    Private Sub rdoSearch_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not bInit Then Return
        imgMain.Refresh()       '更新
    End Sub

    Private Sub numLabelNo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not bInit Then Return
        imgMain.Refresh()       '更新
    End Sub

    Private Sub cmbSort_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not bInit Then Return
        imgMain.Refresh()       '更新
    End Sub

    Private Sub limLabelMenseki_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not bInit Then Return
        imgMain.Refresh()       '更新
    End Sub

    Private Sub figsetModel_FigureChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles figsetModel.FigureChanged
        ' May reset the editor to the stored figure and show a dialog before the caution is
        ' updated.
        CheckModelRegister()    '図形登録チェック
        Dim Figures() As Integer = New Integer(0) {}
        figsetModel.GetFigureData(Figures)
        If (Figures(0) And &HFFFF0000) = 0 Then
        End If

        UpdateMessage()

    End Sub

    Private Sub valLevel_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles valLevel.ValueChanged
        If Not bInit Then Return
        ' A level change always shows the caution, whatever the stored model state is.
        figsetModel.CautionMessage = GetText("Message1")
        figsetModel.Caution()

    End Sub

#Region "モデル登録の状態を取得"
    ''' <summary>
    ''' モデル登録の状態を取得する
    ''' </summary>
    Private Function GetModelState() As Boolean
        ' A non-zero modelState counts as a registered model.
        Return (get_UnitDataN("modelState") <> 0)
    End Function
#End Region
#Region "メッセージの更新"
    ''' <summary>
    ''' メッセージの更新
    ''' </summary>
    Private Sub UpdateMessage()
        ' A registered model clears the caution; otherwise Message1 is set and shown.
        If GetModelState() = True Then
            figsetModel.CautionMessage = ""
        Else
            figsetModel.CautionMessage = GetText("Message1")
            figsetModel.Caution()
        End If
    End Sub
#End Region
    ''' <summary>
    ''' 図形登録はバックに登録されてあるもと同じであるかチェック
    ''' </summary>
    Private Sub CheckModelRegister()
        Dim chk As Boolean
        Dim current_figuredata() As Integer
        current_figuredata = New Integer(0) {}
        figsetModel.GetFigureData(current_figuredata)

        Dim reg_figuredata() As Integer
        reg_figuredata = New Integer(0) {}
        Dim figuretype As Integer
        GetUnitFigure(0, figuretype, reg_figuredata)

        chk = True
        Dim current_FigureNo, reg_FigureNo As Integer
        ' The low 16 bits of element 0 give the figure count that decides how many elements are
        ' compared.
        current_FigureNo = current_figuredata(0) And &HFFFF
        reg_FigureNo = reg_figuredata(0) And &HFFFF
        If current_FigureNo = reg_FigureNo Then
            ' Elements compared = Ceiling(count / 4), using floating division; for example, a
            ' count of 5 gives 2, so indices 0 and 1 are checked. A count of 0 gives 0, the loop
            ' is skipped and chk stays True. Element 0 is compared in full, high bits included.
            Dim size As Integer = CInt(Math.Ceiling(reg_FigureNo / 4))
            For i As Integer = 0 To size - 1
                If current_figuredata(i) <> reg_figuredata(i) Then
                    chk = False
                    Exit For
                End If
            Next
        Else
            chk = False
        End If
        ' On any mismatch the editor is reset to the stored kind and data, and then Message2 is
        ' shown.
        If chk = False Then
            figsetModel.FigureKind = figuretype
            figsetModel.SetFigureData(reg_figuredata)
            FZ_CustomControl.MessageDialog.Show(GetText("Message2"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
        End If

    End Sub
    ''' <summary>
    ''' 境界検査チェック状態変更
    ''' </summary>
    Private Sub chkAriaKensa_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAriaKensa.CheckStateChanged
        If Not bInit Then Return
        ' Toggling boundary inspection shows the caution message instead of redrawing.
        figsetModel.CautionMessage = GetText("Message1")
        figsetModel.Caution()

    End Sub
    ''' <summary>
    ''' 正規化チェック状態変更
    ''' </summary>
    Private Sub chkSeikika_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSeikika.CheckStateChanged
        If Not bInit Then Return
        ' Normalization only affects the preview, so the window is redrawn.
        imgMain.Refresh()

    End Sub
    ''' <summary>
    ''' 摂動処理チェック状態変更
    ''' </summary>
    Private Sub chkperturbation_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkperturbation.CheckStateChanged
        If Not bInit Then Return
        imgMain.Refresh()

    End Sub
    ''' <summary>
    ''' 計測モードと次回計測処理
    ''' </summary>
    Private Sub ComboBoxEx1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSelectMode.SelectedIndexChanged
        ' Mode 0 and any unknown index disable both follow-up combos; mode 1 enables only the DI
        ' code combo and mode 2 only the switching combo. There is no bInit check, so this also
        ' runs while InitControl restores the mode.
        Select Case (cmbSelectMode.SelectedIndex)
            Case 0
                cmbSelectDICode.Enabled = False
                cmbSelectChanging.Enabled = False
            Case 1
                cmbSelectDICode.Enabled = True
                cmbSelectChanging.Enabled = False
            Case 2
                cmbSelectDICode.Enabled = False
                cmbSelectChanging.Enabled = True
            Case Else
                cmbSelectDICode.Enabled = False
                cmbSelectChanging.Enabled = False
        End Select
    End Sub
    ''' <summary>
    ''' DIコード
    ''' </summary>
    Private Sub ComboBoxEx2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSelectDICode.SelectedIndexChanged
        ' The selection is written to unit data at once, including when code sets the index.
        Me.set_UnitDataN("DIcode", cmbSelectDICode.SelectedIndex)

    End Sub
    ''' <summary>
    ''' 色変更
    ''' </summary>
    Private Sub ColorSetControl1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorSetControl1.ValueChanged
        If Not bInit Then Return
        ' A colour change redraws the image once setup is done.
        imgMain.Refresh()

    End Sub
End Class
