''' <summary>
''' The account of the user logged in (GetUserLoginInfo), with Logout and Close. Result tells the
''' caller which was pressed; the caller logs the user out.
''' </summary>
Public Class AccountInformationForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

    Public Enum AccountInformationResult
        Close
        Logout
    End Enum

    ''' <summary>
    ''' Only btnLogout_Click changes this value, so any other way of closing the form reports Close
    ''' to the caller.
    ''' </summary>
    Public Property Result As AccountInformationResult = AccountInformationResult.Close

    Private ReadOnly lblUserName As New Label With {.Name = "lblUserName", .AutoSize = False, .Location = New Point(12, 20), .Size = New Size(270, 22)}
    Private WithEvents btnLogout As New Button With {.Name = "btnLogout", .Text = "Logout", .Location = New Point(116, 84), .Size = New Size(80, 40)}
    Private WithEvents btnClose As New Button With {.Name = "btnClose", .Text = "Close", .Location = New Point(202, 84), .Size = New Size(80, 40)}

    Public Sub New()
        Me.Text = "Account"
        Me.ClientSize = New Size(294, 136)
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
        ' With the title-bar buttons removed, the two buttons on the form are the intended way to
        ' close it.
        Me.ControlBox = False
        Me.Controls.AddRange(New Control() {lblUserName, btnLogout, btnClose})
        Dim userName As String = ""
        ' The name is read once, when the form is built, so the label does not follow later login
        ' changes.
        FZ_FormBase.FZ_FormBase.GetUserLoginInfo(userName)
        lblUserName.Text = userName
    End Sub

    Private Sub btnLogout_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnLogout.Click
        ' Result is set before Close so that the caller finds Logout when it reads the property
        ' after the form closes.
        Result = AccountInformationResult.Logout
        Me.Close()
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click
        ' Result is left as it is, so the caller sees Close.
        Me.Close()
    End Sub
End Class
