' A settings dialog for a list of calculation expressions, laid out on tabs. On load it configures
' the embedded calculation list control, then finds that control's inner list view and copy, paste
' and clear buttons by name and attaches handlers to them. Selecting a row makes it the current
' index, shows its stored result and syncs the comment checkbox with that row's "commentView"
' entry in unit data. The isIndexChanged flag stops that sync from writing back to unit data. The
' OK and Cancel buttons move onto whichever tab page is selected.
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm
    Private Const MAXCALCITEM = 31
    Private Const EXPRESSION_MAX_COMMENT As Integer = 1000
    Private Const EXPRESSION_MAX_STRNUM As Integer = 256
    Private Const HELPFILE As String = "msp_calc.html"
    ''' <summary>
    ''' Row index whose "resultNowData" and "commentView" unit data entries are shown; it keeps its
    ''' last value when the selection is cleared.
    ''' </summary>
    Private currentIndex As Integer = 0
    ''' <summary>
    ''' Set while IndexChanged updates the checkbox, so chkViewCmt_CheckStateChanged skips storing
    ''' the value it is only displaying.
    ''' </summary>
    Private isIndexChanged As Boolean = False
    Private copyNo As Integer
    Private pastNo As Integer
    Private lstView As ListView

    Private Sub NormalForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' コントロールを初期化する
        InitControl()
        ' The row count shown by the list comes from unit data after InitControl has configured
        ' the control.
        calclistSet.CalculateCount = CInt(UnitDataN("dataNum"))

        ' タブストップボタンを設定
        tsbNormal.TabControl = Me.tcNormal

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' ＯＫ
        Me.DialogResult = DialogResult.OK
        Me.Close()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' キャンセル
        Me.DialogResult = DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged
        Dim idx As Integer = tcNormal.SelectedIndex
        If idx >= 0 Then
            ' Adding a control to another container removes it from its old parent, so the one
            ' pair of buttons follows the selected tab.
            tcNormal.TabPages.Item(idx).Controls.Add(btnOK)
            tcNormal.TabPages.Item(idx).Controls.Add(btnCancel)
        End If
    End Sub
    Private Sub InitControl()
        calclistSet.MaxLengthComment = EXPRESSION_MAX_COMMENT
        calclistSet.MaxLengthCalculate = EXPRESSION_MAX_STRNUM
        calclistSet.CommentEnabled = True
        calclistSet.JudgeEnabled = True
        'テキスト設定
        btnOK.Text = GetText("OK")
        btnCancel.Text = GetText("Cancel")
        tabMenu1.Text = GetText("Setting")
        tabMenu2.Text = GetText("OutPutParam")
        grpCalculateSet.TitleText = GetText("ExpressSet")
        grpTotalJudge.TitleText = GetText("Reflect")
        rdoUndo.Text = GetText("DoNot")
        rdoDo.Text = GetText("Do")
        lblDataNum.Text = GetText("DataNum")
        lblTitleCulcResult.Text = GetText("lblTitleCulcResult")

        ' Handlers are attached only to inner controls whose Name matches; IndexChanged depends on
        ' lstView being found here.
        For Each ctl As Control In calclistSet.Controls
            Select Case ctl.Name
                Case "listCalcucate" 'リスト
                    lstView = ctl
                    AddHandler lstView.SelectedIndexChanged, AddressOf IndexChanged
                Case "btnCopy" 'コピー
                    Dim btn As FZ_CustomControl.ImageButton = ctl
                    AddHandler btn.Click, AddressOf Copy
                Case "btnPaste" 'ペースト
                    Dim btn As FZ_CustomControl.ImageButton = ctl
                    AddHandler btn.Click, AddressOf Paste
                Case "btnClear" 'クリア
                    Dim btn As FZ_CustomControl.ImageButton = ctl
                    AddHandler btn.Click, AddressOf Delete
            End Select
        Next
        ' Shows the result and comment state of the initially selected row.
        IndexChanged(Nothing, Nothing)

    End Sub

    Private Sub chkViewCmt_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkViewCmt.CheckStateChanged
        If isIndexChanged Then Return

        If chkViewCmt.Checked Then
            ' The state is stored as 1 or 0 under a per-row key, e.g. "commentView3" for row 3.
            UnitDataN("commentView" + currentIndex.ToString) = 1
        Else
            UnitDataN("commentView" + currentIndex.ToString) = 0
        End If
    End Sub

    Private Sub IndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        isIndexChanged = True
        If lstView.SelectedIndices.Count = 0 Then Return
        currentIndex = calclistSet.SelectedIndex
        Dim result As Double = UnitDataN("resultNowData" + currentIndex.ToString)
        ' "F4" always gives four decimals, e.g. 2.5 shows as "2.5000".
        lblCulcResult.Text = result.ToString("F4")
        If UnitDataN("commentView" + currentIndex.ToString()) = 1 Then
            chkViewCmt.Checked = True
        Else
            chkViewCmt.Checked = False
        End If
        ' Points the checkbox's data binding at the current row's key.
        chkViewCmt.DataIdent = ("commentView" + currentIndex.ToString)
        isIndexChanged = False
    End Sub

    Private Sub Copy(ByVal sender As Object, ByVal e As EventArgs)
        Me.copyNo = calclistSet.SelectedIndex
    End Sub


    Private Sub Paste(ByVal sender As Object, ByVal e As EventArgs)
        ' Paste is allowed if either name appears in the editable list.
        If (isEditableParam("calcSetting") = True) Or (isEditableParam("allEditable") = True) Then
            Me.pastNo = calclistSet.SelectedIndex
            ' The checkbox takes the copied row's value; isIndexChanged is false here, so the
            ' change handler stores it under currentIndex.
            If UnitDataN("commentView" + Me.copyNo.ToString()) = 1 Then
                chkViewCmt.Checked = True
            Else
                chkViewCmt.Checked = False
            End If
        End If
    End Sub

    Private Sub Delete(ByVal sender As Object, ByVal e As EventArgs)
        Dim index As Integer
        index = calclistSet.SelectedIndex
        ' Unchecking stores 0 for the current row through the change handler.
        chkViewCmt.Checked = False
    End Sub

    Private Sub valDataNum_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valDataNum.ValueChanged
        ' A selection outside the new count resets to row 0 first, e.g. row 5 selected when the
        ' count drops to 5.
        If calclistSet.SelectedIndex >= valDataNum.Value Then
            calclistSet.SelectedIndex = 0
        End If
        calclistSet.CalculateCount = CInt(Me.valDataNum.Value)
    End Sub

    Private Sub calclistSet_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles calclistSet.ValueChanged
        ' Reads the result for currentIndex rather than re-reading the selection.
        Dim result As Double = UnitDataN("resultNowData" + currentIndex.ToString)
        lblCulcResult.Text = result.ToString("F4")
    End Sub


    ''' <summary>
    ''' 有効パラメータリストを使った可変チェック
    ''' </summary>
    Private Function isEditableParam(ByVal Ident As String) As Boolean
        Dim data() As String
        Dim result As String = ""
        FZ_FormBase.FZ_FormBase.GetUnitData(unitNo, "editableData", result)
        ' The entry is a semicolon-separated list, and Contains needs an exact element match:
        ' "calcSettings" does not match "calcSetting".
        data = result.Split(";"c)
        If data.Contains(Ident) Then
            Return True
        End If
        Return False
    End Function

End Class
