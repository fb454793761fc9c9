''' <summary>
''' Whether the macro of a unit may be edited in the scenes made from this template: OK gives DialogResult.OK for editable,
''' Retry for not editable (loading and saving locked); Cancel leaves it.
''' </summary>
Public Class SetEditableState
    Inherits FZ_PanDAForm.FZ_PanDAForm

    Private ReadOnly m_unitNo As Integer
    Private ReadOnly rdoEditable As New RadioButton()
    Private ReadOnly rdoLocked As New RadioButton()
    Private WithEvents btnOk As New Button()
    Private WithEvents btnCancel As New Button()

    ''' <summary>
    ''' Owner lets CenterParent centre the dialog on the calling form.
    ''' </summary>
    Public Sub New(ByVal owner As Form, ByVal unitNo As Integer, ByVal editable As Boolean)
        m_unitNo = unitNo
        Me.Owner = owner
        Me.AutoScaleMode = AutoScaleMode.None
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.ControlBox = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(320, 120)
        rdoEditable.SetBounds(15, 12, 290, 24)
        rdoLocked.SetBounds(15, 42, 290, 24)
        ' Exactly one option starts checked, from editable.
        rdoEditable.Checked = editable
        rdoLocked.Checked = Not editable
        btnOk.SetBounds(130, 80, 85, 30)
        btnCancel.SetBounds(225, 80, 85, 30)
        btnOk.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        btnCancel.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        Me.Controls.AddRange(New Control() {rdoEditable, rdoLocked, btnOk, btnCancel})
        Me.AcceptButton = btnOk
        Me.CancelButton = btnCancel
    End Sub

    Private Sub SetEditableState_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        OpenTextData("FZ-MacroUISupport")
        ' The title gives the unit number and the unit's title. For unit 3 it reads like "…
        ' 3.<unit title>".
        Me.Text = GetText("EditEditableState") & " " & m_unitNo.ToString() & "." & GetUnitTitle(m_unitNo)
        rdoEditable.Text = GetText("Editable")
        rdoLocked.Text = GetText("NotEditable")
        btnOk.Text = GetText("MenuOK")
        btnCancel.Text = GetText("MenuCancel")
    End Sub

    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOk.Click
        ' Retry is how the caller learns that the unit was set to not editable, since OK means
        ' editable.
        Me.DialogResult = If(rdoEditable.Checked, DialogResult.OK, DialogResult.Retry)
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        ' Cancel tells the caller to leave the state unchanged.
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class
