' Runs the processing-item dialog. Load links the figure-setting control and image window, sets up
' the controls and then sets bInit. From then on, each tab change moves the shared buttons, image
' window and its toolbar onto the selected page and picks the image sub-number that page shows.
' UpdateTargetData copies the stored unit parameters into the condition labels, the scroll bar and
' the figure kind.
Imports FZ_CustomControl
Imports ProcItemForm

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region "フォームイベント"
    ''' <summary>
    ''' 処理項目フォームロード
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub NormalForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' 画像３倍枠設定
        imgMain.magnification = -1

        '図形設定コントロールのImageParent設定
        figRegion.ImageWindow = imgMain

        imgMain.unitNo = unitNo     ' ユニットNo設定

        InitControl()

        tsbNormal.TabControl = tcNormal

        ' Set last, so any tab change raised before this point returns early instead of moving
        ' controls that are not yet initialised.
        bInit = True

    End Sub

    ''' <summary>
    ''' OKボタン押下
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' A caller that used ShowDialog reads OK here; Cancel sets Cancel the same way.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    ''' <summary>
    ''' キャンセルボタン押下
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        '　ダイアログ結果をキャンセルにする
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub
#End Region

    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged

        Dim nSelNo As Integer
        ' Tab-change events during loading are ignored until the load handler sets bInit.
        If bInit = False Then
            Exit Sub
        End If
        nSelNo = tcNormal.SelectedIndex
        '押されているタブコントロールナンバーを取得
        If nSelNo >= 0 Then
            ' In WinForms a control has only one parent, so adding these to the selected page
            ' takes them off the previous page. One set of controls thus follows the user from tab
            ' to tab.
            tcNormal.TabPages(nSelNo).Controls.Add(btnOK)
            tcNormal.TabPages(nSelNo).Controls.Add(btnCancel)
            tcNormal.TabPages(nSelNo).Controls.Add(imgMain)
            tcNormal.TabPages(nSelNo).Controls.Add(imgMainToolStrip)
        End If

        ' On the first tab the figure control is placed at (13,15), stores its figures under
        ' "areaFigure" index 0, and allows at most 8 figures.
        If nSelNo = 0 Then
            tcNormal.TabPages(nSelNo).Controls.Add(figRegion)
            figRegion.Location = New Point(13, 15)
            figRegion.DataIdentNum_Figure = 0                   'データ保存用のパラメータを設定
            figRegion.DataIdent = "areaFigure"
            figRegion.FigureMax = 8
            figRegion.DeleteDisable = True                       'Deleteボタンを使用不可とする
            figRegion.OrNotEnabled = True                        '画像で使用しないトグルボタンを使用可とする
            figRegion.Visible = True
            figRegion.ImageWindow = imgMain

            '図形設定コントロールの作成済み図形数 = 0である
            If figRegion.FigCount = 0 Then
            End If

            'デフォルトはマスク画像
            imgMain.subNo = SUBNO_MASKIMAGE

        End If
        If (nSelNo = 4) Then
            imgMain.subNo = SUBNO_COMMON

        End If
        ' Tabs 2 and 3 also take the display group box.
        If nSelNo = 2 Or nSelNo = 3 Then
            'パターンタブを選択されている場合
            'パターン作成済み図形数を設定する
            SetSubNo()
            tcNormal.TabPages(nSelNo).Controls.Add(grpDisplay)
        End If

        ' Reset to -1 on every tab change, whichever tab was chosen.
        flag = -1

        If nSelNo = 1 Then
            figRegion.ImageWindow = imgMain
            figRegion.DataIdent = "MaskSetting"

            ' If isMask is 0, the common image is shown. Otherwise chkChoose 0, 1 or 2 picks the
            ' sub-number; for example, isMask=1 and chkChoose=1 gives 30258. Any other chkChoose
            ' value keeps the previous subNo.
            If CInt(Me.UnitDataN("isMask")) = 0 Then
                '無効時
                imgMain.subNo = SUBNO_COMMON
            ElseIf CInt(Me.UnitDataN("chkChoose")) = 0 Then
                '固定マスク画像
                imgMain.subNo = 10002
            ElseIf CInt(Me.UnitDataN("chkChoose")) = 1 Then
                '自動マスク作成
                imgMain.subNo = 30258
            ElseIf CInt(Me.UnitDataN("chkChoose")) = 2 Then
                '逐次設定
                imgMain.subNo = 30002
            End If

            'サブナンバーに合わせてマスク画像を表示
            RefreshMask()
        End If

        ' Redraws so the image matches the sub-number chosen above.
        imgMain.Refresh()

    End Sub

#Region "データ更新"
    ''' <summary>
    ''' 条件・演算パラメータのデータ更新
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function UpdateTargetData() As Integer
        Dim lRgn() As Integer
        Dim dRgn As Integer

        ' "0.0000" keeps four decimals, so 1.5 is shown as "1.5000". The "0" format used for
        ' defectNum rounds to a whole number, so 3.6 is shown as "4".
        lblCondDefValue.Text = Format(Me.UnitDataN("defect"), "0.0000")
        lblCondAreaValue.Text = Format(Me.UnitDataN("area"), "0.0000")
        lblLowerAreaValue.Text = Format(Me.UnitDataN("minarea"), "0.0000")
        lblCondDefNum.Text = Format(Me.UnitDataN("defectNum"), "0")

        '図形数、図形データ取得
        ReDim lRgn(0)
        ' lRgn starts as a one-element array. The figure kind is taken from dRgn once this call
        ' returns.
        Call GetUnitFigure(0, dRgn, lRgn)
        figRegion.FigureKind = dRgn

        '逐次設定色を表示する
        vscDynImageNum.Value = CInt(Me.UnitDataN("dynImageNo"))

        If (lRgn(0) And &HFFFF0000) = 0 Then
        End If

    End Function
#End Region

End Class
