''' <summary>
''' Lets the user edit judgment settings kept in the inherited UnitDataN and UnitDataS tables. On
''' load, the stored values fill the controls: character-count limits, comparison string, wildcard
''' flag and lowest overall grade. The decoded character count, decoded string and quality score are
''' shown read-only. OK writes the editable values back through DataSave and then closes, while
''' Cancel closes without writing anything.
''' </summary>
Public Class NonstopForm
    Inherits ProcItemForm.ProcItemForm


    Private Sub NonstopForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.tabJudgeCond.Text = Me.GetText("Judge")
        Me.tsbNonstop.TabControl = Me.tcNonstop


        Me.lblDecodeCharNum.Text = Me.UnitDataN("decodeCharNum").ToString()
        Me.limCharNum.UppValue = Me.UnitDataN("upperCharNum")
        Me.limCharNum.LowValue = Me.UnitDataN("lowerCharNum")


        Me.lbCompStrOut.Text = Me.UnitDataS("decodeCharStr") '読み取られた文字列表示
        Me.sftKeyJudgeCompString.TextString = Me.UnitDataS("judgeCompString")

        ' Any nonzero stored value checks the box, and DataSave writes back only 0 or 1.
        If Me.UnitDataN("judgeCompWildcard") = 0 Then   'ワイルドカード使用する
            Me.chkJudgeConpWildcard.Checked = False
        Else
            Me.chkJudgeConpWildcard.Checked = True
        End If

        Me.vscJudgeGrade0NS.Value = Me.UnitDataN("lowerOverallGrade")
        ' Shows one decimal place, so 3.46 appears as "3.5".
        Me.lblIntegratedQualityScore.Text = Me.UnitDataN("overallQuality").ToString("0.0") '全体成績のデータ

        ' CInt rounds to the nearest integer, so a stored 1.2 also enables the grade control.
        If CInt(Me.UnitDataN("integratedQualityDispSet")) = 1 Then
            Me.vscJudgeGrade0NS.Enabled = True
        Else
            Me.vscJudgeGrade0NS.Enabled = False
        End If


    End Sub

    ''' <summary>
    ''' A control has only one parent, so adding the shared OK and Cancel buttons to the selected
    ''' page moves them there, keeping them visible on each tab.
    ''' </summary>
    Private Sub tcNonstop_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcNonstop.SelectedIndexChanged

        Dim index As Integer = Me.tcNonstop.SelectedIndex
        If index >= 0 Then
            Me.tcNonstop.TabPages(index).Controls.Add(Me.btnOK)
            Me.tcNonstop.TabPages(index).Controls.Add(Me.btnCancel)
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Call DataSave()

        Me.Close()
    End Sub

    ''' <summary>
    ''' The read-only values shown on load are not stored here.
    ''' </summary>
    Private Sub DataSave()
        Me.UnitDataN("upperCharNum") = Me.limCharNum.UppValue      ' upperCharNum の設定
        Me.UnitDataN("lowerCharNum") = Me.limCharNum.LowValue      ' lowerCharNum の設定

        Me.UnitDataS("judgeCompString") = Me.sftKeyJudgeCompString.TextString

        If Me.chkJudgeConpWildcard.Checked = False Then         'ワイルドカード使用する
            Me.UnitDataN("judgeCompWildcard") = 0
        Else
            Me.UnitDataN("judgeCompWildcard") = 1
        End If

        Me.UnitDataN("lowerOverallGrade") = Me.vscJudgeGrade0NS.Value

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
