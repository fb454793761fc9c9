''' <summary>
''' Shows the nonstop verification settings from unit data in this dialog when it loads. Edited
''' values are written back only when OK is pressed, and Cancel closes without saving. The read
''' character count, the comparison string and the quality score are shown but never written back.
''' Changing tabs moves the OK and Cancel buttons onto the selected page.
''' </summary>
Public Class NonstopForm
  ''' --------------------------------------------------------------------------------
  ''' <summary>
  '''   [データセットイベント] </summary>
  ''' --------------------------------------------------------------------------------
  '''
  Private Sub NonstopForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Me.tabMenu1.Text = Me.GetText("JudgeNonStop")

    'リードスタートストップのタブをコントロールクラスと関連付け
    tsbNonstop.TabControl = tcNonstop

    ' 読み取り文字数
    lblReadStrNumOutNS.Text = Format(get_UnitDataN("decodeCharNum"), "0")
    ' 比較文字列
    lblCompStrOutNS.Text = get_UnitDataS("decodeCharStr")
    ' 対応コード文字数(下限)
    Dim lim As FZ_CustomControl.LimitBox = limReadStrNumNS
    ' The limit box bounds come from the stored lower and upper character counts, and the same two
    ' values are saved from it on OK.
    lim.LowValue = get_UnitDataN("lowerCharNum")
    lim.UppValue = get_UnitDataN("upperCharNum")
    lim = Nothing

    ' 判定対象比較文字列
    skbJudgeCompStrNS.TextString = get_UnitDataS("judgeCompString")
    ' ‘*'、‘?’をワイルドカードとして使用する。
    If get_UnitDataN("judgeCompWildcard") = 1 Then
      ' Only a stored value of exactly 1 checks the box; any other value leaves it unchecked.
      chkJudgeConpWildcardNS.Checked = True
    Else
      chkJudgeConpWildcardNS.Checked = False
    End If

    ' ノンストップ連続検証判定の総合評価の設定値
    vscJudgeGrade0NS.Value = get_UnitDataN("lowerOverallGrade")
    ' 画面表示用に総合評価を更新
    lblIntegratedQualityScoreNS.Text = get_UnitDataN("overallQualityD").ToString("0.0")
    ' The slider is re-enabled first, so only a gradeSetting of 0 disables it.
    vscJudgeGrade0NS.Enabled = True
    If CInt(get_UnitDataN("gradeSetting")) = 0 Then
      vscJudgeGrade0NS.Enabled = False
    End If

  End Sub

  ''' --------------------------------------------------------------------------------
  ''' <summary>
  '''   OKボタンを押したときのイベント </summary>
  ''' --------------------------------------------------------------------------------
  '''
  Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
    ' 対応コード文字数(下限)
    Dim lim As FZ_CustomControl.LimitBox = limReadStrNumNS
    set_UnitDataN("lowerCharNum", lim.LowValue)
    set_UnitDataN("upperCharNum", lim.UppValue)
    lim = Nothing

    ' 判定対象比較文字列
    set_UnitDataS("judgeCompString", skbJudgeCompStrNS.TextString)
    ' ‘*'、‘?’をワイルドカードとして使用する。
    If chkJudgeConpWildcardNS.Checked Then
      ' Storing 1 or 0 matches the load test, which treats only 1 as checked.
      set_UnitDataN("judgeCompWildcard", 1)
    Else
      set_UnitDataN("judgeCompWildcard", 0)
    End If

    ' The lower grade is saved even when the slider was disabled, so it keeps its loaded value.
    set_UnitDataN("lowerOverallGrade", vscJudgeGrade0NS.Value)

    ' Setting DialogResult lets the caller of ShowDialog tell OK from Cancel.
    Me.DialogResult = DialogResult.OK
    Me.Close()
  End Sub

  ''' --------------------------------------------------------------------------------
  ''' <summary>
  '''   キャンセルボタンを押したときのイベント </summary>
  ''' --------------------------------------------------------------------------------
  '''
  Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
    Me.DialogResult = DialogResult.Cancel
    Me.Close()
  End Sub

  Private Sub tcNonstop_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcNonstop.SelectedIndexChanged
    Dim cur As Integer

    cur = Me.tcNonstop.SelectedIndex()
    ' SelectedIndex is -1 when no tab is selected, so nothing is moved then.
    If cur >= 0 Then
      ' A control has one parent, so adding the button here removes it from the previously
      ' selected page.
      Me.tcNonstop.TabPages(cur).Controls.Add(Me.btnOK)
      Me.tcNonstop.TabPages(cur).Controls.Add(Me.btnCancel)
    End If

  End Sub
End Class
