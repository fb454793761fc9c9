' Stand-in for the controller SDK's control library (FZ_CustomControl): the sign-in stand-in. It asks for a user and a password and checks them against the accounts in the host data (FZ_FormBase.UserLogin); with a function ident it also needs that user to have access to it (CheckAccessControl). It never grants on its own: OK comes only from a login the host accepted.
Partial Public Class LoginDialog
    Inherits Form

    Private ReadOnly _ident As String
    Private ReadOnly txtUser As New TextBox()
    Private ReadOnly txtPassword As New TextBox()
    Private ReadOnly lblError As New Label()
    Private WithEvents btnOK As New Button()
    Private WithEvents btnCancel As New Button()

    ''' <param name="securityIdent">The function the user must have access to ("" for none).</param>
    Public Sub New(ByVal securityIdent As String)
        _ident = If(securityIdent, "")
        Me.Text = "Login"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.MinimizeBox = False
        Me.MaximizeBox = False
        Me.ClientSize = New Size(300, 150)
        Dim lblUser As New Label() With {.Text = "User", .Location = New Point(12, 15), .AutoSize = True}
        Dim lblPassword As New Label() With {.Text = "Password", .Location = New Point(12, 45), .AutoSize = True}
        txtUser.Name = "txtUser"
        txtUser.SetBounds(100, 12, 185, 22)
        txtPassword.Name = "txtPassword"
        txtPassword.SetBounds(100, 42, 185, 22)
        txtPassword.PasswordChar = "*"c
        lblError.SetBounds(12, 72, 276, 20)
        lblError.ForeColor = Color.Red
        btnOK.Text = "OK"
        btnOK.SetBounds(120, 110, 80, 28)
        btnCancel.Text = "Cancel"
        btnCancel.SetBounds(205, 110, 80, 28)
        btnCancel.DialogResult = DialogResult.Cancel
        Me.Controls.AddRange(New Control() {lblUser, txtUser, lblPassword, txtPassword, lblError, btnOK, btnCancel})
        Me.AcceptButton = btnOK
        Me.CancelButton = btnCancel
    End Sub

    Public Property UserName As String
        Get
            Return txtUser.Text
        End Get
        Set(ByVal value As String)
            txtUser.Text = value
        End Set
    End Property

    Public Property Password As String
        Get
            Return txtPassword.Text
        End Get
        Set(ByVal value As String)
            txtPassword.Text = value
        End Set
    End Property

    ''' <summary>Logs the typed user in through the host; True only where the host accepts the user and password and, with a function ident, grants that function.</summary>
    Public Function TryLogin() As Boolean
        If FZ_FormBase.FZ_FormBase.UserLogin(txtUser.Text, txtPassword.Text) <> 0 Then
            lblError.Text = "The user name or password is wrong."
            Return False
        End If
        If _ident <> "" AndAlso FZ_FormBase.FZ_FormBase.CheckAccessControl(_ident) = 0 Then
            lblError.Text = "This user may not use this function."
            Return False
        End If
        Return True
    End Function

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        If TryLogin() Then
            Me.DialogResult = DialogResult.OK
        Else
            txtPassword.Text = ""
            txtPassword.Focus()
        End If
    End Sub

    ''' <summary>Asks for a login; OK after a login the host accepted, else Cancel.</summary>
    Public Overloads Shared Function Show() As DialogResult
        Return Show("")
    End Function

    ''' <summary>Asks for a login of a user with access to the function securityIdent.</summary>
    Public Overloads Shared Function Show(ByVal securityIdent As String) As DialogResult
        Using dlg As New LoginDialog(securityIdent)
            Return dlg.ShowDialog()
        End Using
    End Function

    ''' <summary>Asks for a login starting from the given user (and password); hands back what was typed.</summary>
    Public Overloads Shared Function Show(ByRef userName As String, ByRef password As String, ByVal userFixed As Boolean) As DialogResult
        Using dlg As New LoginDialog("")
            dlg.UserName = userName
            dlg.Password = password
            dlg.txtUser.ReadOnly = userFixed
            Dim r As DialogResult = dlg.ShowDialog()
            If r = DialogResult.OK Then
                userName = dlg.UserName
                password = dlg.Password
            End If
            Return r
        End Using
    End Function
End Class
