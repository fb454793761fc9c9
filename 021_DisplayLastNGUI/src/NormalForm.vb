' Drives a settings dialog for one processing unit, with tabs for judgement, image, data and
' output, and shows stored calculation results for the row selected in each list. On load it
' translates captions, then finds the inner list and buttons of clData and listJudge by control
' name and attaches handlers. Each selection reads "resultNowDataDATA" or "resultNowDataNG" plus
' the row index from unit data and shows it with four decimals. The comment checkbox mirrors
' "commentView" plus the clData row. The isIndexChanged flag stops that checkbox from writing back
' while code sets it.
Option Explicit On
Imports ProcItemForm
Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    Private Sub NormalForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        imgMain.magnification = -1
        imgMain.unitNo = unitNo

        tabJudge.Text = GetText("tabJudge")
        tabImage.Text = GetText("tabImage")
        tabData.Text = GetText("tabData")
        tabOutput.Text = GetText("tabOutput")

        listJudge.CommentEnabled = True
        listJudge.JudgeEnabled = True
        clData.CommentEnabled = True
        clData.JudgeEnabled = True

        lblTitleCulcResultNG.Text = GetText("lblTitleCulcResult")
        lblTitleCulcResultDATA.Text = GetText("lblTitleCulcResult")

        '-----------コメント表示
        Dim btnCopyCulSet As FZ_CustomControl.ImageButton
        Dim btnPasteCulSet As FZ_CustomControl.ImageButton
        Dim btnClearCulSet As FZ_CustomControl.ImageButton
        ' Inner controls are matched only by Name. If a name differs, its handler is never
        ' attached, and a missing list leaves lstView Nothing, so the priming call below throws.
        For Each ctrl As Control In clData.Controls
            Select Case ctrl.Name
                Case "listCalcucate"
                    lstView = DirectCast(ctrl, ListView)
                    AddHandler lstView.SelectedIndexChanged, AddressOf IndexChanged
                Case "btnCopy"
                    btnCopyCulSet = DirectCast(ctrl, FZ_CustomControl.ImageButton)
                    AddHandler btnCopyCulSet.Click, AddressOf Copy
                Case "btnPaste"
                    btnPasteCulSet = DirectCast(ctrl, FZ_CustomControl.ImageButton)
                    AddHandler btnPasteCulSet.Click, AddressOf Paste
                Case "btnClear"
                    btnClearCulSet = DirectCast(ctrl, FZ_CustomControl.ImageButton)
                    AddHandler btnClearCulSet.Click, AddressOf Delete
            End Select
        Next
        '-----------

        Me.IndexChanged(Nothing, Nothing)

        tsbNormal.TabControl = Me.tcNormal

        For Each ctrl1 As Control In listJudge.Controls
            Select Case ctrl1.Name
                Case "listCalcucate"
                    lstViewNG = DirectCast(ctrl1, ListView)
                    AddHandler lstViewNG.SelectedIndexChanged, AddressOf IndexChangedNG
            End Select
        Next
        ' Primes the judgement result label in the same way.
        Me.IndexChangedNG(Nothing, Nothing)
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged
        'タブコントロール変更時に呼び出される
        'タブ変更はビジュアル間で移動する時に発生する（解除時も含む）
        Dim i As Integer
        ' SelectedIndex is -1 when no tab is selected. A control has only one parent, so Add moves
        ' OK and Cancel onto the visible page.
        i = tcNormal.SelectedIndex
        If i >= 0 Then
            tcNormal.TabPages(i).Controls.Add(btnOK)
            tcNormal.TabPages(i).Controls.Add(btnCancel)
        End If
    End Sub

    ''' <summary>
    ''' Redraws the image. There is no Return, so the default Integer 0 comes back.
    ''' </summary>
    Public Overrides Function UpdateTargetData() As Integer
        '指定タグ以外の変更時に呼び出されます。
        'オーバーライドし、画像再描画などを行ってください。
        imgMain.Refresh()
    End Function

    Private Sub chkViewCmt_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkViewCmt.CheckStateChanged
        ' While IndexChanged is loading the box, skip the write. For the current row 2, the flag
        ' is stored as 1 or 0 under "commentView2".
        If isIndexChanged = True Then
            Exit Sub
        End If
        If chkViewCmt.Checked = True Then
            set_UnitDataN("commentView" + Me.currentIndex.ToString, 1)
        Else
            set_UnitDataN("commentView" + Me.currentIndex.ToString, 0)
        End If
    End Sub

    ''' <summary>
    ''' currentIndex is the clData row whose comment flag the checkbox edits. copyNo is set by Copy
    ''' and read by Paste.
    ''' </summary>
    Private currentIndex As Integer = 0
    Private isIndexChanged As Boolean = False
    Private copyNo, pastNo As Integer
    Private lstView As ListView

    '仮データに基づき、判定演算結果を表示
    Private Sub IndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        isIndexChanged = True
        ' With no selection, the index, label and checkbox keep their previous values.
        If lstView.SelectedIndices.Count = 0 Then
            Exit Sub
        End If
        currentIndex = clData.SelectedIndex
        Dim result As Double = get_UnitDataN("resultNowDataDATA" + currentIndex.ToString)
        ' F4 gives four decimals, so 0.5 shows as "0.5000".
        lblCulcResultDATA.Text = result.ToString("F4")

        If get_UnitDataN("commentView" + Me.currentIndex.ToString) = 1 Then
            chkViewCmt.Checked = True
        Else
            chkViewCmt.Checked = False
        End If
        ' Rebinds the checkbox to the selected row's key.
        chkViewCmt.DataIdent = "commentView" + Me.currentIndex.ToString
        isIndexChanged = False
    End Sub

    Private currentIndexNG As Integer = 0
    Private isIndexChangedNG As Boolean = False
    Private lstViewNG As ListView

    Private Sub IndexChangedNG(ByVal sender As Object, ByVal e As System.EventArgs)
        isIndexChangedNG = True
        If lstViewNG.SelectedIndices.Count = 0 Then
            Exit Sub
        End If
        currentIndexNG = listJudge.SelectedIndex
        Dim result As Double = get_UnitDataN("resultNowDataNG" + currentIndexNG.ToString)
        lblCulcResultNG.Text = result.ToString("F4")
        isIndexChangedNG = False
    End Sub

    Private Sub Copy(ByVal sender As Object, ByVal e As System.EventArgs)
        copyNo = clData.SelectedIndex
    End Sub

    Private Sub Paste(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Acts only when the unit's editable list names "calcSetting" or "allEditable". The
        ' checkbox takes the copied row's flag. This change is not suppressed, so
        ' chkViewCmt_CheckStateChanged stores it under currentIndex's key.
        If isEditableParam("calcSetting") = True Or isEditableParam("allEditable") = True Then
            pastNo = clData.SelectedIndex
            If get_UnitDataN("commentView" + Me.copyNo.ToString) = 1 Then
                chkViewCmt.Checked = True
            Else
                chkViewCmt.Checked = False
            End If
        End If
    End Sub

    Private Sub Delete(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim intNo As Integer = clData.SelectedIndex
        ' Unchecking stores 0 for currentIndex through chkViewCmt_CheckStateChanged.
        chkViewCmt.Checked = False
    End Sub

    Private Sub listJudge_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles listJudge.ValueChanged
        ' Refreshes after a list edit, using the last row IndexChangedNG recorded.
        Dim result As Double = get_UnitDataN("resultNowDataNG" + currentIndexNG.ToString)
        lblCulcResultNG.Text = result.ToString("F4")
    End Sub

    Private Sub clData_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles clData.ValueChanged
        ' Same refresh for the data list, keyed by currentIndex.
        Dim result As Double = get_UnitDataN("resultNowDataDATA" + currentIndex.ToString)
        lblCulcResultDATA.Text = result.ToString("F4")
    End Sub

    Private Function isEditableParam(ByVal Ident As String) As Boolean
        Dim paramEdit As String = ""

        ' editableData is a semicolon-separated list. For example, "calcSetting;other" splits into
        ' two entries, and Ident must match one exactly, case included.
        FZ_FormBase.FZ_FormBase.GetUnitData(unitNo, "editableData", paramEdit)
        Dim editableList As String() = paramEdit.Split(";"c)
        If editableList.Contains(Ident) = True Then
            Return True
        Else
            Return False
        End If
    End Function

End Class
