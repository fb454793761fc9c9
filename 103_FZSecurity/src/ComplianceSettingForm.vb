Imports FZ_CustomControl

''' <summary>
''' Chooses the compliance mode: none, or Part 11 with its audit trail (security parameter
''' "auditTrailMode" 0 or 1). A cancelled login closes the dialog without a change.
''' </summary>
Public Class ComplianceSettingForm
    Inherits FZ_FormBase.FZ_FormBase

    Friend WithEvents rdoNone As RadioButton
    Friend WithEvents rdoPart11 As RadioButton
    Friend WithEvents btnOK As ImageButton
    Friend WithEvents btnCancel As ImageButton

    Public Sub New()
        InitializeComponent()
        OpenTextData("FZ-Security")
        Me.Text = GetText("ComplianceTab")
        rdoNone.Text = GetText("ComplianceModeNone")
        rdoPart11.Text = GetText("ComplianceModePart11")
        btnOK.Text = GetText("OK")
        btnCancel.Text = GetText("Cancel")
        ' As on the compliance tab, only 1 is Part 11.
        If SecuritySettingForm2.GetSecurityDataInt("auditTrailMode", 0) = 1 Then
            rdoPart11.Checked = True
        Else
            rdoNone.Checked = True
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' A cancelled login ends the dialog with Abort rather than Cancel, and nothing is written;
        ' btnCancel alone returns Cancel, through its DialogResult property.
        If SecuritySettingForm2.LoginCheck() = False Then
            Me.DialogResult = Windows.Forms.DialogResult.Abort
            Return
        End If
        ' Only the two radio buttons decide the value, so exactly one of "1" or "0" is sent: Part
        ' 11 checked gives "1", otherwise "0".
        Dim ret As Integer = FZ_FormBase.FZ_FormBase.SetSecurityParameter(Config.loginUserName, Config.loginPassword, "auditTrailMode", If(rdoPart11.Checked, "1", "0"))
        ' On a refused write the dialog stays open with the chosen button still checked, so the
        ' user can press OK again or cancel.
        If ret <> 0 Then
            MessageDialog.Show(GetText("ResistrationError"), Me.Text)
            Return
        End If
        ' Setting DialogResult closes this modal dialog and returns OK to whoever showed it.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub InitializeComponent()
        Me.rdoNone = New RadioButton()
        Me.rdoPart11 = New RadioButton()
        Me.btnOK = New ImageButton()
        Me.btnCancel = New ImageButton()
        Me.SuspendLayout()
        Me.rdoNone.SetBounds(20, 15, 320, 24)
        Me.rdoPart11.SetBounds(20, 45, 320, 24)
        Me.btnOK.SetBounds(150, 85, 90, 30)
        Me.btnCancel.SetBounds(250, 85, 90, 30)
        Me.btnCancel.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.ClientSize = New Size(352, 127)
        Me.Controls.AddRange(New Control() {Me.rdoNone, Me.rdoPart11, Me.btnOK, Me.btnCancel})
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.ControlBox = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.CancelButton = Me.btnCancel
        Me.ResumeLayout(False)
    End Sub
End Class
