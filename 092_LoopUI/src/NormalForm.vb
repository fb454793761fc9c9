''' <summary>
''' Dialog that fills its button and label captions through GetText when it loads, then closes with
''' OK or Cancel as its DialogResult according to the button pressed.
''' </summary>
Public Class NormalForm

    Private Sub NormalForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call InitControl()
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) _
        Handles btnOK.Click

        '//OK ボタンクリック時、結果を OK にて閉じる
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) _
        Handles btnCancel.Click

        '//キャンセルボタンクリック時、結果をキャンセルにて閉じる
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    ''' <summary>
    ''' Each caption is fetched by a fixed key, so changing a key changes which text appears.
    ''' </summary>
    Private Sub InitControl()

        btnOK.Text = GetText("OK")
        btnCancel.Text = GetText("Cancel")
        lblLoopCount.Text = GetText("lblLoopCount")

    End Sub


End Class
