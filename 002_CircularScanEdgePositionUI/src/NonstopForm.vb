''' <summary>
''' Shows one set of circle measurement results and lets the user edit the pass/fail limits that go
''' with them. On load, the form sets its captions, binds the tab strip to the tab control, fills
''' read-only labels from measured-value keys, and fills each limit control from a lower/upper key
''' pair. OK writes every limit back through set_UnitDataN under the same keys before closing, while
''' Cancel closes without writing. The two buttons follow the user from tab to tab. The key strings
''' are the shared state, so the read and write lists must stay in step.
''' </summary>
Public Class NonstopForm

    ''' <summary>
    ''' Limits are loaded here, before the user can press OK, so an unedited OK writes back the same
    ''' values that were read.
    ''' </summary>
    Private Sub NonstopForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' フォームの初期化処理を記述します

        ' テキストの変更
        ' タブメニュー1のテキスト変更
        Me.tabMenu0.Text = Me.GetText("JudgementPara")

        ' キャンセルボタンの文字変更
        Me.btnCancel.Text = Me.GetText("Cancel")

        ' OKボタンの文字変更
        Me.btnOK.Text = Me.GetText("OK")

        ' タブメニューを設定
        Me.tsbNonstop.TabControl = Me.tcNonstop

        ' 測定データを表示
        Call Me.SetMeasureData()

        ' 判定データを表示
        Call Me.SetJudgeData()
    End Sub

    ''' <summary>
    ''' ChangeJudgeData runs before DialogResult is set, so the caller sees OK only after all
    ''' sixteen limit keys have been written.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' 判定データを変更
        Call Me.ChangeJudgeData()

        ' OKボタン　フォーム閉じる
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    ''' <summary>
    ''' Cancel skips ChangeJudgeData, so any edits in the limit controls are dropped and the stored
    ''' limits keep the values read at load.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' キャンセルボタン　フォーム閉じる
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    ''' <summary>
    ''' One OK button and one Cancel button are shared by every tab page, and this handler moves
    ''' them to whichever page is now selected.
    ''' </summary>
    Private Sub tcNonstop_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcNonstop.SelectedIndexChanged
        Dim idx As Integer = tcNonstop.SelectedIndex

        ' SelectedIndex is -1 when no tab is selected, and the guard keeps TabPages from being
        ' indexed with it.
        If idx >= 0 Then
            ' In WinForms, adding a control to another container's Controls takes it out of its
            ' previous parent, so the buttons move rather than being duplicated.
            tcNonstop.TabPages(idx).Controls.Add(Me.btnOK)
            tcNonstop.TabPages(idx).Controls.Add(Me.btnCancel)
        End If

    End Sub


    ''=========================================================================================
    ''	機能：  測定データの設定を行う
    ''	引数：	無し
    ''	戻値：	無し
    ''=========================================================================================
    Private Sub SetMeasureData()
        ' 測定データを表示する
        Me.lblMeasCenterX.Text = Format(Me.get_UnitDataN("X"), "0.0000")
        ' The "0.0000" pattern always shows four decimals, so 12.5 is displayed as "12.5000".
        Me.lblMeasCenterY.Text = Format(Me.get_UnitDataN("Y"), "0.0000")
        Me.lblMeasRadius.Text = Format(Me.get_UnitDataN("R"), "0.0000")
        Me.lblMeasMaxRadius.Text = Format(Me.get_UnitDataN("MAXR"), "0.0000")
        Me.lblMeasMinRadius.Text = Format(Me.get_UnitDataN("MINR"), "0.0000")
        Me.lblMeasDecentrationX.Text = Format(Me.get_UnitDataN("DEX"), "0.0000")
        Me.lblMeasDecentrationY.Text = Format(Me.get_UnitDataN("DEY"), "0.0000")
        ' The "0" pattern shows the lost-point count as a rounded whole number, so 3.6 is
        ' displayed as "4".
        Me.lblMeasLostPoint.Text = Format(Me.get_UnitDataN("LOST"), "0")
    End Sub

    ''=========================================================================================
    ''	機能：  判定条件データの設定を行う
    ''	引数：	無し
    ''	戻値：	無し
    ''=========================================================================================
    Private Sub SetJudgeData()
        ' 判定データを設定する
        Me.limCenterX.LowValue = Me.get_UnitDataN("lowerCenterx")
        ' Key spellings such as the lowercase "x" in "lowerCenterx" must match ChangeJudgeData
        ' exactly, or the edited value is stored under a different key.
        Me.limCenterX.UppValue = Me.get_UnitDataN("upperCenterx")
        Me.limCenterY.LowValue = Me.get_UnitDataN("lowerCentery")
        Me.limCenterY.UppValue = Me.get_UnitDataN("upperCentery")
        Me.limRadius.LowValue = Me.get_UnitDataN("lowerRadius")
        Me.limRadius.UppValue = Me.get_UnitDataN("upperRadius")
        Me.limMaxRadius.LowValue = Me.get_UnitDataN("lowerMaxRadius")
        Me.limMaxRadius.UppValue = Me.get_UnitDataN("upperMaxRadius")
        Me.limMinRadius.LowValue = Me.get_UnitDataN("lowerMinRadius")
        Me.limMinRadius.UppValue = Me.get_UnitDataN("upperMinRadius")
        Me.limDecentrationX.LowValue = Me.get_UnitDataN("lowerDecentrationX")
        Me.limDecentrationX.UppValue = Me.get_UnitDataN("upperDecentrationX")
        Me.limDecentrationY.LowValue = Me.get_UnitDataN("lowerDecentrationY")
        Me.limDecentrationY.UppValue = Me.get_UnitDataN("upperDecentrationY")
        Me.limLostPoint.LowValue = Me.get_UnitDataN("lowerLostPoint")
        Me.limLostPoint.UppValue = Me.get_UnitDataN("upperLostPoint")

    End Sub

    ''=========================================================================================
    ''	機能：  判定条件データの変更を試みる
    ''	引数：	なし
    ''	戻値：	なし
    ''	備考：	なし
    ''=========================================================================================
    Private Sub ChangeJudgeData()
        ' These keys mirror SetJudgeData one for one, so a limit added there needs a matching line
        ' here or its edits are never written back.
        Call Me.set_UnitDataN("lowerCenterx", Me.limCenterX.LowValue)
        Call Me.set_UnitDataN("upperCenterx", Me.limCenterX.UppValue)
        Call Me.set_UnitDataN("lowerCentery", Me.limCenterY.LowValue)
        Call Me.set_UnitDataN("upperCentery", Me.limCenterY.UppValue)
        Call Me.set_UnitDataN("lowerRadius", Me.limRadius.LowValue)
        Call Me.set_UnitDataN("upperRadius", Me.limRadius.UppValue)
        Call Me.set_UnitDataN("lowerMaxRadius", Me.limMaxRadius.LowValue)
        Call Me.set_UnitDataN("upperMaxRadius", Me.limMaxRadius.UppValue)
        Call Me.set_UnitDataN("lowerMinRadius", Me.limMinRadius.LowValue)
        Call Me.set_UnitDataN("upperMinRadius", Me.limMinRadius.UppValue)
        Call Me.set_UnitDataN("lowerDecentrationX", Me.limDecentrationX.LowValue)
        Call Me.set_UnitDataN("upperDecentrationX", Me.limDecentrationX.UppValue)
        Call Me.set_UnitDataN("lowerDecentrationY", Me.limDecentrationY.LowValue)
        Call Me.set_UnitDataN("upperDecentrationY", Me.limDecentrationY.UppValue)
        Call Me.set_UnitDataN("lowerLostPoint", Me.limLostPoint.LowValue)
        Call Me.set_UnitDataN("upperLostPoint", Me.limLostPoint.UppValue)

    End Sub
End Class
