Imports FZ_CustomControl

''' <summary>
''' Adds a user account, or changes the group and password of one. The account is written with the
''' signed-in administrator's name and password; Abort means that login was cancelled.
''' </summary>
Public Class UserSettingForm
    Inherits FZ_FormBase.FZ_FormBase

    ''' <summary>
    ''' ADD: a new account, the name is typed. SETTING: the group and password of another account.
    ''' PASSWORD: only the password; the group stays as it is.
    ''' </summary>
    Public Enum MODIFY_TYPE As Integer
        ADD
        SETTING
        PASSWORD
    End Enum

    Friend WithEvents lblUserName As LabelEx
    Friend WithEvents lblUserNameText As LabelEx
    Friend WithEvents skbUserNameText As SoftKeyboard2
    Friend WithEvents lblGroup As LabelEx
    Friend WithEvents cmbGroup As ComboBox
    Friend WithEvents lblPassword As LabelEx
    Friend WithEvents skbPassword As SoftKeyboard2
    Friend WithEvents lblPasswordConfirm As LabelEx
    Friend WithEvents skbPasswordConfirm As SoftKeyboard2
    Friend WithEvents lblPasswordPolicyError As LabelEx
    Friend WithEvents btnOK As ImageButton
    Friend WithEvents btnCancel As ImageButton

    Private ReadOnly modifyType As MODIFY_TYPE
    Private ReadOnly userName As String = ""
    Private _passwordPolicyErrorMessageVisible As Boolean

    Public Sub New()
        Me.New(MODIFY_TYPE.ADD, "", 0, "")
    End Sub

    Public Sub New(ByVal modifyType As MODIFY_TYPE, ByVal userName As String, ByVal userGroupNo As Integer, ByVal password As String)
        InitializeComponent()
        OpenTextData("FZ-Security")
        Me.modifyType = modifyType
        Me.userName = userName

        lblUserName.Text = GetText("UserName")
        lblGroup.Text = GetText("GroupId")
        lblPassword.Text = GetText("Password")
        lblPasswordConfirm.Text = GetText("PasswordConfirm")
        lblPasswordPolicyError.Text = GetText("PasswordPolicyError")
        btnOK.Text = GetText("OK")
        btnCancel.Text = GetText("Cancel")

        lblUserNameText.Text = userName
        skbUserNameText.Visible = (modifyType = MODIFY_TYPE.ADD)
        lblUserNameText.Visible = (modifyType <> MODIFY_TYPE.ADD)
        For i As Integer = 0 To 7
            cmbGroup.Items.Add("UG" & i.ToString())
        Next
        ' A group outside UG0 to UG7 shows none selected.
        If userGroupNo >= 0 AndAlso userGroupNo <= 7 Then cmbGroup.SelectedIndex = userGroupNo
        cmbGroup.Enabled = (modifyType <> MODIFY_TYPE.PASSWORD)
        skbPassword.TextString = password
        skbPasswordConfirm.TextString = password
    End Sub

    ''' <summary>Shows the note that the password breaks the password policy and must be set anew.</summary>
    Public Property PasswordPolicyErrorMessageVisible() As Boolean
        Get
            Return _passwordPolicyErrorMessageVisible
        End Get
        Set(ByVal value As Boolean)
            _passwordPolicyErrorMessageVisible = value
            lblPasswordPolicyError.Visible = value
        End Set
    End Property

    ''' <summary>
    ''' The login is checked again before writing. A new name must not be empty, a group must be
    ''' chosen and both passwords must agree; a password the controller refuses (the policy) keeps
    ''' the dialog open. When the signed-in user changes their own password, the session takes it.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If SecuritySettingForm2.LoginCheck() = False Then
            Me.DialogResult = Windows.Forms.DialogResult.Abort
            Return
        End If

        Dim name As String = userName
        If modifyType = MODIFY_TYPE.ADD Then
            name = skbUserNameText.TextString.Trim()
        End If
        If name = "" OrElse cmbGroup.SelectedIndex < 0 Then
            MessageDialog.Show(GetText("UserInputError"), Me.Text)
            Return
        End If
        If skbPassword.TextString <> skbPasswordConfirm.TextString Then
            MessageDialog.Show(GetText("PasswordMismatch"), Me.Text)
            Return
        End If

        Dim ret As Integer = FZ_FormBase.FZ_FormBase.SetUserAccount(Config.loginUserName, Config.loginPassword, name, cmbGroup.SelectedIndex, skbPassword.TextString)
        If ret <> 0 Then
            MessageDialog.Show(GetText("ResistrationError"), Me.Text)
            Return
        End If
        If name = Config.loginUserName Then
            Config.loginPassword = skbPassword.TextString
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub InitializeComponent()
        Me.lblUserName = New LabelEx()
        Me.lblUserNameText = New LabelEx()
        Me.skbUserNameText = New SoftKeyboard2()
        Me.lblGroup = New LabelEx()
        Me.cmbGroup = New ComboBox()
        Me.lblPassword = New LabelEx()
        Me.skbPassword = New SoftKeyboard2()
        Me.lblPasswordConfirm = New LabelEx()
        Me.skbPasswordConfirm = New SoftKeyboard2()
        Me.lblPasswordPolicyError = New LabelEx()
        Me.btnOK = New ImageButton()
        Me.btnCancel = New ImageButton()
        Me.SuspendLayout()

        Me.lblUserName.SetBounds(12, 15, 130, 20)
        Me.lblUserNameText.SetBounds(150, 15, 230, 20)
        Me.skbUserNameText.SetBounds(150, 12, 230, 24)
        Me.skbUserNameText.MaxLength = 32
        Me.lblGroup.SetBounds(12, 50, 130, 20)
        Me.cmbGroup.SetBounds(150, 47, 100, 24)
        Me.cmbGroup.DropDownStyle = ComboBoxStyle.DropDownList
        Me.lblPassword.SetBounds(12, 85, 130, 20)
        Me.skbPassword.SetBounds(150, 82, 230, 24)
        Me.skbPassword.PasswordChar = "*"c
        Me.lblPasswordConfirm.SetBounds(12, 120, 130, 20)
        Me.skbPasswordConfirm.SetBounds(150, 117, 230, 24)
        Me.skbPasswordConfirm.PasswordChar = "*"c
        Me.lblPasswordPolicyError.SetBounds(12, 150, 368, 36)
        Me.lblPasswordPolicyError.ForeColor = Color.Red
        Me.lblPasswordPolicyError.Visible = False
        Me.btnOK.SetBounds(190, 195, 90, 30)
        Me.btnCancel.SetBounds(290, 195, 90, 30)
        Me.btnCancel.DialogResult = Windows.Forms.DialogResult.Cancel

        Me.ClientSize = New Size(394, 237)
        Me.Controls.AddRange(New Control() {Me.lblUserName, Me.lblUserNameText, Me.skbUserNameText, Me.lblGroup, Me.cmbGroup, _
            Me.lblPassword, Me.skbPassword, Me.lblPasswordConfirm, Me.skbPasswordConfirm, Me.lblPasswordPolicyError, Me.btnOK, Me.btnCancel})
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.ControlBox = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.CancelButton = Me.btnCancel
        Me.ResumeLayout(False)
    End Sub
End Class
