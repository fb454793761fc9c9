Imports System.IO
Imports Xunit
Imports MDI_DispLoginUser

Public Class T079_MDIDispLoginUser

    ''' <summary>Acts on the first open form of type T once it is shown modally.</summary>
    Private Shared Function WhenShown(Of T As Form)(ByVal act As Action(Of T)) As Timer
        ' Polls every 100 ms because the form is shown modally: the caller blocks inside
        ' ShowDialog, and only a Tick pumped by that modal loop can reach the form.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub(s, e)
                                   Dim f As T = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                                   ' Skips ticks until a form of type T exists and is visible, so
                                   ' the action never runs against a dialog that is still being
                                   ' built.
                                   If f Is Nothing OrElse Not f.Visible Then Return
                                   ' Stops before acting, so the action runs once even if the
                                   ' modal loop pumps another tick while the action runs.
                                   timer.Stop()
                                   act(f)
                               End Sub
        timer.Start()
        ' Returned so the caller can dispose it after the blocking click has come back.
        Return timer
    End Function

    Private Shared Function UserShown(ByVal tile As DispLoginUser) As String
        ' Find searches nested controls as well; indexing (0) throws when no label of that name
        ' exists, which fails the test.
        Return tile.Controls.Find("lblUserName", True)(0).Text
    End Function

    ''' <summary>A click on the sign-in icon (a panel: no PerformClick).</summary>
    Private Shared Sub ClickIcon(ByVal tile As DispLoginUser)
        Dim icon As Control = tile.Controls.Find("pnlIcon", True)(0)
        ' OnClick is protected, so it is reached by reflection on the runtime type; invoking it
        ' raises the Click event as a real click on the panel would.
        icon.GetType().GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(icon, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub TheIconLogsAUserInThroughTheHostAndShowsTheUser()
        HostData.Fresh()
        ' The account is written before the tile is built, so the login dialog's check has an
        ' account to match.
        File.WriteAllLines(Path.Combine(HostData.Folder(), "accounts.txt"), {"user:alice=2,secret"})
        Using tile As New DispLoginUser()
            tile.SettingData = DispLoginUser.DefaultSetting
            tile.Show()
            ' Fresh leaves nobody logged in, so the tile starts with an empty user name.
            Assert.Equal("", UserShown(tile))
            ' The watcher must be armed before ClickIcon, because ClickIcon does not return until
            ' the modal login dialog closes.
            Using WhenShown(Of FZ_CustomControl.LoginDialog)(Sub(d)
                                                                 d.UserName = "alice" : d.Password = "secret"
                                                                 ' The dialog's AcceptButton confirms the entry, the
                                                                 ' same path the Enter key takes.
                                                                 CType(d.AcceptButton, Button).PerformClick()
                                                             End Sub)
                ClickIcon(tile)
            End Using
            Assert.Equal("alice", UserShown(tile))
            ' The login is expected in the host's state file as well as on the tile.
            Assert.Equal("alice", HostData.Value("state.txt", "loginUser"))
        End Using
    End Sub

    <Fact>
    Public Sub TheAccountFormOfALoggedInUserLogsOutAndTheLogoutIsConfirmed()
        HostData.Fresh()
        File.WriteAllLines(Path.Combine(HostData.Folder(), "accounts.txt"), {"user:alice=2,secret"})
        ' Logging in before the tile is built makes the tile show alice from its first paint.
        FZ_FormBase.FZ_FormBase.UserLogin("alice", "secret")
        Dim confirmed As Boolean = False
        Using tile As New DispLoginUser()
            tile.SettingData = DispLoginUser.DefaultSetting
            tile.Show()
            Assert.Equal("alice", UserShown(tile))
            ' Both watchers are armed before the click. The account form opens first, and its
            ' logout button opens the confirmation form; each timer waits for its own form type.
            Dim logout As Timer = WhenShown(Of AccountInformationForm)(Sub(f) CType(f.Controls.Find("btnLogout", True)(0), Button).PerformClick())
            Dim confirm As Timer = WhenShown(Of UserLogoutForm)(Sub(f)
                                                                    confirmed = True
                                                                    CType(f.Controls.Find("btnClose", True)(0), Button).PerformClick()
                                                                End Sub)
            ClickIcon(tile)
            ' Disposed only after ClickIcon returns, by which time both modal forms have closed.
            logout.Dispose() : confirm.Dispose()
            Assert.True(confirmed)
            Assert.Equal("", UserShown(tile))
        End Using
        Dim user As String = ""
        ' After the logout, the host's login query is expected to return -1.
        Assert.Equal(-1, FZ_FormBase.FZ_FormBase.GetUserLoginInfo(user))
    End Sub

    <Fact>
    Public Sub TheSettingDialogKeepsTheSettingsItLoadsAndStoresItsEdits()
        HostData.Fresh()
        Using dialog As New DispLoginUser_setting()
            dialog.SettingData = DispLoginUser.DefaultSetting
            dialog.Show()
            ' Bold is the only edit, made before OK, to show that OK writes the dialog's edits
            ' back into SettingData.
            CType(dialog.Controls.Find("cbFontStyleBold", True)(0), CheckBox).Checked = True
            CType(dialog.Controls.Find("btnOK", True)(0), Button).PerformClick()
            Dim d As DispLoginUser.DataDef = DispLoginUser.StringToObj(dialog.SettingData)
            ' Only the bold flag was changed. Font size and both colours are expected to come back
            ' as they were loaded from DefaultSetting.
            Assert.Equal(New Object() {18, True, Color.White.ToArgb(), &HFF404040}, New Object() {d.fontSize, d.fontStyleBold, d.foreColor, d.backColor})
        End Using
    End Sub
End Class
