' Sets up the form on load: initializes controls, points the main image at a sub memory chosen by
' image format, then restores the eight judge display radio buttons and the choice list from
' stored unit data before setting bInit.
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    Private Sub NormalForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call InitControl()

        ' Both color area settings are detached from any image window once InitControl has run.
        Me.stdsetColorArea.ImageWindow = Nothing
        Me.figsetColorArea.ImageWindow = Nothing

        ' Only formats 1 and 2 pick a sub memory from the array; any other value falls back to the
        ' common one.
        Select Case Me.GetImageFormat(0)
            Case 1
                Me.imgMain.subNo = Me.GetSubNo(1)           '// 配列の2番目(Color画像)のサブメモリを使用する
            Case 2
                Me.imgMain.subNo = Me.GetSubNo(0)           '// 配列の先頭(Mono画像)のサブメモリを使用する
            Case Else
                Me.imgMain.subNo = Me.SUBNO_COMMON          '// 先頭のサブメモリ
        End Select

        Me.imgMain.Refresh()

        Dim item As String
        Dim rbt As RadioButton = Nothing
        For idx As Integer = 0 To 7
            item = "featDisp" & idx.ToString
            Select Case idx
                Case 0
                    rbt = rbtJudgeExtDisp1
                Case 1
                    rbt = rbtJudgeExtDisp2
                Case 2
                    rbt = rbtJudgeExtDisp3
                Case 3
                    rbt = rbtJudgeExtDisp4
                Case 4
                    rbt = rbtJudgeExtDisp5
                Case 5
                    rbt = rbtJudgeExtDisp6
                Case 6
                    rbt = rbtJudgeExtDisp7
                Case 7
                    rbt = rbtJudgeExtDisp8
            End Select
            ' Only a stored value of 1 checks a button, e.g. featDisp3 = 1 checks
            ' rbtJudgeExtDisp4; any other value leaves it unchanged.
            Select Case Me.UnitDataN(item)
                Case 1
                    rbt.Checked = True
            End Select
        Next
        Me.chkchoose.SelectedIndex = CInt(Me.UnitDataN("ChkChoose"))
        bInit = True

    End Sub

End Class
