' A dialog that shows the latest intersection measurements and lets the user edit their lower and
' upper judgement limits. On load it sets localized captions, fills read-only labels from
' get_UnitDataN and loads each limit pair into its limit control. OK writes every pair back
' through set_UnitDataN before closing, while Cancel closes without writing, so edits are
' discarded. The OK and Cancel buttons follow whichever tab is selected.
Partial Public Class NonstopForm

    Private Sub NonstopForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '文字列表示でパラメータファイルから言語に応じた文字列を取得し、言語を切り替える。
        tabMenu0.Text = GetText("JudgementPara")
        btnCancel.Text = GetText("Cancel")
        btnOK.Text = GetText("OK")

        tsbNonstop.TabControl = tcNonstop

        Call SetMeasureData()
        Call SetJudgeData()
    End Sub

    '判定条件(OK)　ボタンが押された時
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Limits are stored before DialogResult is set, so the caller reads the edited values once
        ' ShowDialog returns OK.
        Call ChangeJudgeData()
        DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' 判定条件(Cancel)　ボタンが押された時
    ''' </summary>
    ''' <remarks>変更を反映させずにウィンドウを閉じる</remarks>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Nothing is passed to set_UnitDataN here, so the stored limits keep their earlier values.
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' 内部タブが変わった時に選ばれたタブにボタンを移動する
    ''' </summary>
    Private Sub tcNonstop_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcNonstop.SelectedIndexChanged
        Dim ix As Integer = Me.tcNonstop.SelectedIndex
        ' SelectedIndex is -1 when no tab is selected, and this guard keeps -1 from being used as
        ' a TabPages index.
        If (ix >= 0) Then
            ' Adding a control to another container removes it from its old parent, so the one
            ' pair of buttons moves instead of being copied.
            Me.tcNonstop.TabPages(ix).Controls.Add(btnOK)
            Me.tcNonstop.TabPages(ix).Controls.Add(btnCancel)
        End If
    End Sub

    '判定条件　測定データ設定
    Private Sub SetMeasureData()
        ' Coordinates and angle show four decimals, so 1.23456 displays as 1.2346, while the
        ' lost-point counts below are rounded to whole numbers.
        lblMeasCrossX.Text = Format$(get_UnitDataN("X"), "0.0000")
        lblMeasCrossY.Text = Format$(get_UnitDataN("Y"), "0.0000")
        lblMeasCrossAngle.Text = Format$(get_UnitDataN("TH"), "0.0000")
        lblMeasLostPoint0.Text = Format$(get_UnitDataN("LOST0"), "0")
        lblMeasLostPoint1.Text = Format$(get_UnitDataN("LOST1"), "0")
    End Sub

    '判定条件　判定値取り込み
    Private Sub SetJudgeData()
        ' These key names must match those in ChangeJudgeData, or an edited limit would be saved
        ' under a different key than it was read from.
        limCrossX.LowValue = get_UnitDataN("lowerCrossPointX")
        limCrossX.UppValue = get_UnitDataN("upperCrossPointX")
        limCrossY.LowValue = get_UnitDataN("lowerCrossPointY")
        limCrossY.UppValue = get_UnitDataN("upperCrossPointY")
        limCrossAngle.LowValue = get_UnitDataN("lowerCrossAngle")
        limCrossAngle.UppValue = get_UnitDataN("upperCrossAngle")
        limLostPoint0.LowValue = get_UnitDataN("lowerLostPoint0")
        limLostPoint0.UppValue = get_UnitDataN("upperLostPoint0")
        limLostPoint1.LowValue = get_UnitDataN("lowerLostPoint1")
        limLostPoint1.UppValue = get_UnitDataN("upperLostPoint1")
    End Sub

    '判定条件　判定値設定
    Private Sub ChangeJudgeData()
        set_UnitDataN("lowerCrossPointX", limCrossX.LowValue)
        set_UnitDataN("upperCrossPointX", limCrossX.UppValue)
        set_UnitDataN("lowerCrossPointY", limCrossY.LowValue)
        set_UnitDataN("upperCrossPointY", limCrossY.UppValue)
        set_UnitDataN("lowerCrossAngle", limCrossAngle.LowValue)
        set_UnitDataN("upperCrossAngle", limCrossAngle.UppValue)
        set_UnitDataN("lowerLostPoint0", limLostPoint0.LowValue)
        set_UnitDataN("upperLostPoint0", limLostPoint0.UppValue)
        set_UnitDataN("lowerLostPoint1", limLostPoint1.LowValue)
        set_UnitDataN("upperLostPoint1", limLostPoint1.UppValue)
    End Sub

End Class
