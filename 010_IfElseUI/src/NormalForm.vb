''' <summary>
''' A dialog for editing an if-condition made of up to two comparisons, each with two calculation
''' boxes and a comparison operator, joined by a logical-operation choice. On load, InitControl
''' fills the combo boxes, sets captions from GetText keys, and enables inputs from the UnitDataN
''' values. The "specify condition" checkbox gates every input. The second comparison is enabled
''' only when the checkbox is on and the logical-operation index is above zero.
''' ChangeEnableConditionControl applies that rule on load, on checkbox or operator changes, and in
''' UpdateTargetData.
''' </summary>
Public Class NormalForm

    Private Sub NormalForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.InitControl()

        ' Set after InitControl fills the items, so the user can only pick from the listed entries
        ' and cannot type free text.
        Me.cmbCondition0.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmbCondition1.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmbLogicalOperation1.DropDownStyle = ComboBoxStyle.DropDownList
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    '-- チェックボックスの状態に合わせ、条件入力欄の有効・無効を設定
    Private Sub chkSpecifyCondition_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSpecifyCondition.CheckStateChanged
        Dim specified As Boolean = Me.chkSpecifyCondition.Checked
        Me.CalcBoxA0.Enabled = specified
        Me.cmbCondition0.Enabled = specified
        Me.CalcBoxB0.Enabled = specified
        Me.cmbLogicalOperation1.Enabled = specified
        Me.CalcBoxA1.Enabled = specified
        Me.cmbCondition1.Enabled = specified
        Me.CalcBoxB1.Enabled = specified
        ' Enabling all seven controls above would also turn on the second comparison. This call
        ' turns it back off when the logical-operation index is 0 or less.
        Me.ChangeEnableConditionControl(Me.CalcBoxA1, Me.cmbCondition1, Me.CalcBoxB1, Me.cmbLogicalOperation1.SelectedIndex)
    End Sub

    Private Sub cmbLogicalOperation1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbLogicalOperation1.SelectedIndexChanged
        Me.ChangeEnableConditionControl(Me.CalcBoxA1, Me.cmbCondition1, Me.CalcBoxB1, Me.cmbLogicalOperation1.SelectedIndex)
    End Sub

    Private Sub InitControl()
        '--- ComboボックスのItemを設定
        For Each cmb As FZ_CustomControl.ComboBoxEx In New FZ_CustomControl.ComboBoxEx() {Me.cmbCondition0, Me.cmbCondition1}
            With cmb
                .Items.Clear()
                .BeginUpdate()
                .Items.Add("=")
                .Items.Add("<=")
                .Items.Add("<")
                .Items.Add(">=")
                .Items.Add(">")
                .Items.Add("≠")
                .EndUpdate()
            End With
        Next

        ' The looked-up text is split on semicolons, so "a;b;c" yields three entries. Entry 0 is
        ' the choice that keeps the second comparison disabled.
        Dim items As String() = Me.GetText("cmbLogicalOperation1").Split(";"c)
        With Me.cmbLogicalOperation1
            .Items.Clear()
            .BeginUpdate()
            For Each itm As String In items
                .Items.Add(itm)
            Next
            .EndUpdate()
        End With

        '--- ボタンの表示文字設定
        Me.btnOK.Text = Me.GetText("OK")
        Me.btnCancel.Text = Me.GetText("Cancel")
        Me.chkSpecifyCondition.Text = Me.GetText("chkSpecifyCondition")

        '--- 各タイトルの表示文字設定
        Me.CalcBoxA0.Caption = Me.GetText("ExpressionA0")
        Me.CalcBoxB0.Caption = Me.GetText("ExpressionB0")
        Me.CalcBoxA1.Caption = Me.GetText("ExpressionA1")
        Me.CalcBoxB1.Caption = Me.GetText("ExpressionB1")

        '--- チェックボックスとロジカルオペレーションコンボボックスのIndexに合わせ、条件入力欄の有効・無効を設定
        Dim specified As Boolean = Not (Me.UnitDataN("specifyCondition") = 0)
        Me.CalcBoxA0.Enabled = specified
        Me.cmbCondition0.Enabled = specified
        Me.CalcBoxB0.Enabled = specified
        Me.cmbLogicalOperation1.Enabled = specified
        Me.CalcBoxA1.Enabled = specified
        Me.cmbCondition1.Enabled = specified
        Me.CalcBoxB1.Enabled = specified
        ' A stored value of 2, for example, enables the second comparison as long as the checkbox
        ' is checked.
        Dim selectIndex As Integer = CInt(Me.UnitDataN("logicalOperation1"))
        Me.ChangeEnableConditionControl(Me.CalcBoxA1, Me.cmbCondition1, Me.CalcBoxB1, selectIndex)

    End Sub

    '-- 編集データ更新
    Public Overrides Function UpdateTargetData() As Integer
        ' An index below zero means nothing is selected. Each combo falls back to its first entry,
        ' which for the logical operation leaves the second comparison disabled.
        If Me.cmbCondition0.SelectedIndex < 0 Then Me.cmbCondition0.SelectedIndex = 0
        If Me.cmbLogicalOperation1.SelectedIndex < 0 Then Me.cmbLogicalOperation1.SelectedIndex = 0
        If Me.cmbCondition1.SelectedIndex < 0 Then Me.cmbCondition1.SelectedIndex = 0
        Me.ChangeEnableConditionControl(Me.CalcBoxA1, Me.cmbCondition1, Me.CalcBoxB1, Me.cmbLogicalOperation1.SelectedIndex)

    End Function

    '-- チェックボックスのONOFF、logicalオペレーションの選択Index状態に合わせ、入力欄の有効・無効を設定
    Private Sub ChangeEnableConditionControl(ByVal calcA As FZ_CustomControl.CalculationBox, ByVal cmbCondition As FZ_CustomControl.ComboBoxEx, ByVal calcB As FZ_CustomControl.CalculationBox, ByVal intlogicalOperationSelectIndex As Integer)
        ' A checked box with index 0 gives False, and with index 1 gives True. An unchecked box
        ' gives False at any index.
        Dim enable As Boolean = Me.chkSpecifyCondition.Checked And intlogicalOperationSelectIndex > 0
        For Each ctrl As System.Windows.Forms.Control In New System.Windows.Forms.Control() {calcA, cmbCondition, calcB}
            ' Only controls whose state differs are written, so controls that already match are
            ' left untouched.
            If ctrl.Enabled <> enable Then
                ctrl.Enabled = enable
            End If
        Next
    End Sub
End Class
