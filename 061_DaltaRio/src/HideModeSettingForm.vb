''' <summary>
''' Chooses, unit by unit, which units of the template keep their setting screen from its user:
''' bit 2 of the unit data "hideMode" (a unit with it set opens no setting screen). OK writes the
''' changed units; Cancel writes nothing.
''' </summary>
Public Class HideModeSettingForm
    Inherits Form

    Private Const HIDEMODE_IDENT As String = "hideMode"
    Private Const HIDEMODE_SETTING As Integer = 2

    Private WithEvents lstUnits As New CheckedListBox
    Private WithEvents btnOk As New Button
    Private WithEvents btnCancel As New Button
    ''' <summary>
    ''' Holds each unit's hideMode as it was read, indexed by unit number. OK compares against these
    ''' values and keeps every bit except HIDEMODE_SETTING.
    ''' </summary>
    Private m_hideModes As New List(Of Integer)

    Public Sub New()
        Me.Text = MessageMgr.GetText("grpEditDisplay")
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterParent
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.ClientSize = New Size(400, 360)
        lstUnits.SetBounds(8, 8, 384, 296)
        lstUnits.CheckOnClick = True
        btnOk.SetBounds(208, 316, 88, 32)
        btnOk.Text = MessageMgr.GetText("MenuOK")
        btnCancel.SetBounds(304, 316, 88, 32)
        btnCancel.Text = MessageMgr.GetText("MenuCancel")
        ' Only Cancel carries a DialogResult. OK has none, so its click handler writes the changed
        ' units first and then sets OK itself.
        btnCancel.DialogResult = DialogResult.Cancel
        Me.Controls.AddRange(New Control() {lstUnits, btnOk, btnCancel})
        Me.AcceptButton = btnOk
        Me.CancelButton = btnCancel

        ' Units are added in order from 0, so a list item's index equals its unit number.
        ' btnOk_Click depends on this.
        For unitNo As Integer = 0 To FZ_FormBase.FZ_FormBase.GetUnitCount() - 1
            Dim hideMode As Double = 0
            ' A nonzero return from the read counts as 0, so that unit shows unchecked and later
            ' keeps no other bits.
            If FZ_FormBase.FZ_FormBase.GetUnitData(unitNo, HIDEMODE_IDENT, hideMode) <> 0 Then hideMode = 0
            m_hideModes.Add(CInt(hideMode))
            lstUnits.Items.Add(String.Format("{0}.{1}", unitNo, FZ_FormBase.FZ_FormBase.GetUnitTitle(unitNo)), _
                               (CInt(hideMode) And HIDEMODE_SETTING) <> 0)
        Next
    End Sub

    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOk.Click
        For unitNo As Integer = 0 To m_hideModes.Count - 1
            ' Example: a read value of 3 left unchecked gives 3 And Not 2 = 1; checked, it gives 3
            ' again.
            Dim hideMode As Integer = m_hideModes(unitNo) And Not HIDEMODE_SETTING
            If lstUnits.GetItemChecked(unitNo) Then hideMode = hideMode Or HIDEMODE_SETTING
            ' Only units whose value changed are written, so untouched units get no SetUnitData
            ' call.
            If hideMode <> m_hideModes(unitNo) Then
                FZ_FormBase.FZ_FormBase.SetUnitData(unitNo, HIDEMODE_IDENT, CDbl(hideMode))
            End If
        Next
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

End Class
