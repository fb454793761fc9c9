Imports FZ_CustomControl

''' <summary>
''' The password policy: the least number of characters of a password (security parameter
''' "passwordMinLength", 0 for no least length). The controller refuses an account whose password
''' is shorter. Abort means the login was cancelled.
''' </summary>
Public Class PasswordPolicySettingForm
    Inherits FZ_FormBase.FZ_FormBase

    Friend WithEvents lblMinLength As LabelEx
    Friend WithEvents vscMinLength As ValueSetControl
    Friend WithEvents btnOK As ImageButton
    Friend WithEvents btnCancel As ImageButton

    Public Sub New()
        InitializeComponent()
        OpenTextData("FZ-Security")
        Me.Text = GetText("PasswordExSetting")
        lblMinLength.Text = GetText("PasswordMinLength")
        btnOK.Text = GetText("OK")
        btnCancel.Text = GetText("Cancel")
        ' A missing or unparsable parameter shows as 0, and the control's range of 0 to 32 whole
        ' characters is set in InitializeComponent.
        vscMinLength.Value = SecuritySettingForm2.GetSecurityDataInt("passwordMinLength", 0)
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Abort lets btnPasswordPolicy_Click tell a cancelled login from Cancel, and close the
        ' settings form too.
        If SecuritySettingForm2.LoginCheck() = False Then
            Me.DialogResult = Windows.Forms.DialogResult.Abort
            Return
        End If
        ' The control's value is a Double, so CInt turns it into a whole number before it becomes
        ' text; for example, 8.0 is sent as "8".
        Dim ret As Integer = FZ_FormBase.FZ_FormBase.SetSecurityParameter(Config.loginUserName, Config.loginPassword, "passwordMinLength", CStr(CInt(vscMinLength.Value)))
        ' A refused value leaves the dialog open with the entered length, so it can be changed and
        ' sent again.
        If ret <> 0 Then
            MessageDialog.Show(GetText("ResistrationError"), Me.Text)
            Return
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub InitializeComponent()
        Me.lblMinLength = New LabelEx()
        Me.vscMinLength = New ValueSetControl()
        Me.btnOK = New ImageButton()
        Me.btnCancel = New ImageButton()
        Me.SuspendLayout()
        Me.lblMinLength.SetBounds(12, 18, 200, 20)
        Me.vscMinLength.SetBounds(220, 15, 132, 25)
        Me.vscMinLength.MinValue = 0.0R
        Me.vscMinLength.MaxValue = 32.0R
        Me.vscMinLength.DecimalDigits = 0
        Me.btnOK.SetBounds(162, 60, 90, 30)
        Me.btnCancel.SetBounds(262, 60, 90, 30)
        Me.btnCancel.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.ClientSize = New Size(364, 102)
        Me.Controls.AddRange(New Control() {Me.lblMinLength, Me.vscMinLength, Me.btnOK, Me.btnCancel})
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.ControlBox = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.CancelButton = Me.btnCancel
        Me.ResumeLayout(False)
    End Sub
End Class
