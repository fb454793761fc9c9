' Sets up a settings dialog whose image window and layout follow the unit's stored data. On load,
' and whenever the tab or the filtered-image check box changes, the image window is pointed at a
' sub number built from SUBNO_COMMON or SUBNO_OUTPUTIMAGE, with 1 added on the region tab.
' InitControl and the check-box handlers share ChangeMethodType, which shows or hides the filter
' group from the stored correction method. OK and Cancel only set DialogResult and close, so the
' caller decides what to do with the result.
Imports ProcItemForm
Imports FZ_CustomControl
Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm
#Region "定数定義"
    ''' <summary>
    ''' Base sub number for the image window when the stored filteredImage flag is not 1.
    ''' </summary>
    Const SUBNO_COMMON As Integer = 10000
    ''' <summary>
    ''' Base sub number used when the stored filteredImage flag is 1.
    ''' </summary>
    Const SUBNO_OUTPUTIMAGE As Integer = 40000
#End Region

    '-----------------------------------------------------------------------------------
    ' フォームロード時
    '-----------------------------------------------------------------------------------
    Private Sub NormalForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        'フォームの設定
        Me.imgMain.unitNo = UnitNo
        '有効処理画像を表示する
        If UnitDataN("filteredImage") = 1 Then
            ' The sub number is set before InitControl, so the first paint already shows the
            ' chosen image, e.g. filteredImage = 1 gives 40000.
            Me.imgMain.subNo = SUBNO_OUTPUTIMAGE
        Else
            Me.imgMain.subNo = SUBNO_COMMON
        End If
        'このフォームに配置されているコントロールに必要な初期設定を行います。
        InitControl()

        'スイッチボタンのタブ制御
        Me.tsbNormal.TabControl = Me.tcNormal
    End Sub

    '-----------------------------------------------------------------------------------
    ' OKボタンクリック時のイベント
    '-----------------------------------------------------------------------------------
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' The form only reports the result; nothing is saved here.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    '-----------------------------------------------------------------------------------
    ' キャンセルボタンクリック時のイベント
    '-----------------------------------------------------------------------------------
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Leaves the result to the caller as Cancel.
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    '-----------------------------------------------------------------------------------
    ' タブページ変更時のイベント
    '-----------------------------------------------------------------------------------
    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged
        ' SelectedIndex is -1 when no page is selected; that case skips the moves below and falls
        ' to Case Else.
        Dim index As Integer = tcNormal.SelectedIndex
        If index >= 0 Then
            ' A control has one parent, so adding it to the selected page takes it off the page it
            ' was on, and the same buttons and image follow every tab.
            Me.tcNormal.TabPages.Item(index).Controls.Add(Me.btnOK)              '順序間違えるとz-orderが狂います
            Me.tcNormal.TabPages.Item(index).Controls.Add(Me.btnCancel)              '順序間違えるとz-orderが狂います
            Me.tcNormal.TabPages.Item(index).Controls.Add(Me.imgMain)
            Me.tcNormal.TabPages.Item(index).Controls.Add(Me.imgMainToolStrip)
        End If
        ' For example, with filteredImage = 1 the region tab gets 40001 and any other tab 40000;
        ' otherwise 10001 and 10000.
        Select Case index
            Case 1   '領域画面(index = 1)

                '領域設定時は、元画像を表示する
                If UnitDataN("filteredImage") = 1 Then
                    Me.imgMain.subNo = SUBNO_OUTPUTIMAGE + 1
                Else
                    Me.imgMain.subNo = SUBNO_COMMON + 1
                End If
            Case Else
                '有効処理画像を表示する
                If UnitDataN("filteredImage") = 1 Then
                    Me.imgMain.subNo = SUBNO_OUTPUTIMAGE
                Else
                    Me.imgMain.subNo = SUBNO_COMMON
                End If
        End Select
        ' Redraws so the new sub number shows at once.
        Me.imgMain.Refresh()
    End Sub

    '-----------------------------------------------------------------------------------
    ' コントロールの初期設定
    '-----------------------------------------------------------------------------------
    Private Sub InitControl()
        '画像ウインドウユニット番号の設定
        Me.imgMain.unitNo = Me.UnitNo
        '図形登録処理番号の設定
        Me.figsetSetting.DataIdentNum_Figure = 0
        'タブページのテキスト設定
        Me.tabMenu1.Text = GetText("FilterSetting")
        ' The second tab is the region page that the tab handler treats as index 1.
        Me.tabMenu2.Text = GetText("RegionSet")
        'フリーズ表示ラベルのテキスト設定
        Me.lblthrFreese.Text = GetText("Freeze")

        '-------------------------------------
        ' 表示内容変更
        '-------------------------------------
        '補正方法変更
        Call ChangeMethodType()
        ' Layout first, then the size label, both from stored unit data rather than control state.
        Me.ChangeFilterSizeText()
    End Sub

    '-----------------------------------------------------------------------------------
    ' 表示変更ボタンクリック時のイベント
    '-----------------------------------------------------------------------------------
    Private Sub btnDispChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDispChange.Click
        ' Flips between through and freeze display, and the label names the mode now in effect.
        imgMain.throughDisp = Not imgMain.throughDisp
        If imgMain.throughDisp Then
            Me.lblthrFreese.Text = GetText("Through")
        Else
            Me.lblthrFreese.Text = GetText("Freeze")
        End If
    End Sub

    '-----------------------------------------------------------------------------------
    ' フィルタサイズ変更時に表示テキストも変える
    '-----------------------------------------------------------------------------------
    Private Sub sldFilterSize_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sldFilterSize.ValueChanged
        ' The label is rebuilt from stored unit data, not from the slider's own value.
        ChangeFilterSizeText()
    End Sub

    '-----------------------------------------------------------------------------------
    ' フィルタサイズ文字列作成
    '-----------------------------------------------------------------------------------
    Private Sub ChangeFilterSizeText()
        ' CInt rounds to the nearest whole number, so a stored 5 shows as "5 X 5".
        Dim filterSize As Integer = CInt(UnitDataN("filterSize"))
        Me.lblFilterSizeValue.Text = String.Format("{0} X {1}", filterSize, filterSize)
    End Sub

    '-----------------------------------------------------------------------------------
    ' 補正方法による内容の変更
    '-----------------------------------------------------------------------------------
    Private Sub ChangeMethodType()
        '補正方法
        Dim method As Double = UnitDataN("unevenRemoval")
        'フィルタサイズの非表示制御
        If method = 1 Then
            ' Only method 1 uses a filter size, so the group is shown just then, with the advanced
            ' group placed below it.
            Me.grpFilterSetting.Visible = True
            Me.grpAdvancedSetting.Top = 441
        Else
            ' With the filter group hidden, the advanced group is moved up to Top 244.
            Me.grpFilterSetting.Visible = False
            Me.grpAdvancedSetting.Top = 244
        End If

    End Sub

    '-----------------------------------------------------------------------------------
    ' 照明ムラ除去の状態で項目切り替え
    '-----------------------------------------------------------------------------------
    Private Sub chkLightingUnevenRemoval_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLightingUnevenRemoval.CheckStateChanged
        ' A change of the correction by the user puts these values back to their defaults; opening
        ' the form leaves the stored ones.
        Me.rdoDirectionNormal.Checked = True
        ' Resets to 3, shown later as "3 X 3" once the stored value follows.
        Me.sldFilterSize.Measurement = 3
        Me.sldGain.Measurement = 1
        Me.sldOffset.Measurement = 128
        '補正方法による表示内容変更
        ChangeMethodType()
    End Sub

    '-----------------------------------------------------------------------------------
    ' フィルタ適用後画像の状態で表示画像を切り替える
    '-----------------------------------------------------------------------------------
    Private Sub chkFilteredImage_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFilteredImage.CheckStateChanged
        ' Uses the check box state and always picks the base sub number, even while the region tab
        ' is open.
        If Me.chkFilteredImage.Checked Then
            Me.imgMain.subNo = SUBNO_OUTPUTIMAGE
        Else
            Me.imgMain.subNo = SUBNO_COMMON
        End If
        ' Redraws at once so the image follows the check box.
        Me.imgMain.Refresh()
    End Sub
End Class
