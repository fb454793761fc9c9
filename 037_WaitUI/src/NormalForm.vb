' Dialog for entering a wait time: each load sets localized label text and limits the numeric
' input to whole numbers from 0 to 9999. OK runs DataSave before closing with DialogResult.OK;
' Cancel closes with DialogResult.Cancel.
Imports FZ_CustomControl
Imports System.Windows.Forms
Imports System.Resources
Imports ProcItemForm

Public Class NormalForm

    Private Const HELPFILE As String = "msp_wait.html"

    Private Sub NormalForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        '初期化処理
        Call InitControl()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        'データの保存
        Call DataSave()
        'ダイアログをOKで返す
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        ' DialogResult is set before Close so a caller that opened the form with ShowDialog can
        ' tell which button ended it.
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        'ダイアログをCANCELで返す
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    '初期化処理(ウィンドウオープン毎に呼ばれる)
    Private Sub InitControl()
        'ラベルの書き換え
        lblWaitTime.Text = GetText("SetTime")
        lblWaitTimeUnit.Text = GetText("SetTimeUnit")
        numWaitTime.DecimalDigits = 0 ' 小数点なし
        ' With zero decimal digits and these bounds, only whole values 0 through 9999 are
        ' accepted.
        numWaitTime.MinValue = 0 ' 設定できる最小値をセット
        numWaitTime.MaxValue = 9999 ' 設定できる最大値をセット
    End Sub

    ' 設定内容反映
    Public Overrides Function UpdateTargetData() As Integer

        ' In a function returning Integer, Nothing converts to 0, so callers receive 0.
        Return Nothing
    End Function

    ' 設定内容保存
    Private Sub DataSave()

    End Sub

End Class  'End of class
