Imports System.IO
Imports Xunit
Imports FZ_CustomControl
Imports FZ_Security

Public Class T103_FZSecurity
    ' How the answerer treats the dialogs: the login it types (or Cancel), and what it does once with the next setting dialog.
    Private Shared loginUser, loginPassword As String
    ''' <summary>
    ''' These fields are shared with the answerer's tick, which reads them while the program runs;
    ''' Data resets them for each test. xUnit runs the tests of one class one after another, so they
    ''' do not overlap.
    ''' </summary>
    Private Shared loginAnswer As DialogResult
    ''' <summary>
    ''' A single dialog action is consumed by the first unknown dialog and then cleared; tests that
    ''' open two dialogs set it again between them.
    ''' </summary>
    Private Shared dialogAct As Action(Of Form)

    ''' <summary>A fresh host with these accounts (accounts.txt lines) and system data; the administrator admin/pw logs in.</summary>
    Private Shared Sub Data(ByVal accounts As String(), ParamArray ByVal system As String())
        Dim folder As String = HostData.Fresh()
        ' Lines have the form user:name=group,password or key=value. HostData.Value later reads
        ' back the part after "=".
        File.WriteAllLines(Path.Combine(folder, "accounts.txt"), accounts)
        File.WriteAllLines(Path.Combine(folder, "system.txt"), system)
        loginUser = "admin" : loginPassword = "pw" : loginAnswer = DialogResult.OK : dialogAct = Nothing
    End Sub

    ''' <summary>Runs the program from its start in this process, as a new process would (nobody signed in); act works on its
    ''' window once the login has filled it. Logins are answered as set above, messages with Yes.</summary>
    Private Shared Sub Run(ByVal act As Action(Of Form))
        ' Both credentials are emptied, so the program starts as if nobody were signed in. The
        ' asserts afterwards read them back to see who the run left signed in.
        Config.loginUserName = "" : Config.loginPassword = ""
        ' Forms that were open before the run are remembered so the answerer leaves them alone.
        Dim before As Form() = Application.OpenForms.Cast(Of Form)().ToArray()
        ' Two timers: a tick that waits on a dialog holds its own timer, not the other.
        Dim driver As New Timer() With {.Interval = 50}
        Dim answerer As New Timer() With {.Interval = 50}
        AddHandler driver.Tick, Sub()
                                    Dim f As Form = Application.OpenForms.OfType(Of SecuritySettingForm2)().FirstOrDefault()
                                    ' The screen counts as filled only once its compliance label
                                    ' no longer shows its initial "Label1" text, which happens
                                    ' after the login has succeeded.
                                    If f Is Nothing OrElse Not f.Visible OrElse Member(Of Label)(f, "LabelCurrentComplianceMode").Text = "Label1" Then Return
                                    ' The timer is stopped before act, because the dialogs act
                                    ' opens keep pumping ticks and could otherwise run act a
                                    ' second time.
                                    driver.Stop()
                                    act(f)
                                    ' The screen is closed unless act already closed it, so the
                                    ' invoked entry point can return and Run can finish.
                                    If Not f.IsDisposed Then f.Close()
                                End Sub
        AddHandler answerer.Tick, Sub()
                                      ' The open forms are copied to an array because answering
                                      ' dialogs closes forms and changes the collection while it
                                      ' is being walked.
                                      For Each d As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                          If Not d.Visible OrElse before.Contains(d) Then Continue For
                                          If TypeOf d Is LoginDialog Then
                                              CType(d, LoginDialog).UserName = loginUser
                                              CType(d, LoginDialog).Password = loginPassword
                                              ' Setting DialogResult on a modal form closes it
                                              ' with that result, so the login returns the
                                              ' credentials and the answer set for the test.
                                              d.DialogResult = loginAnswer
                                          ElseIf TypeOf d Is MessageDialog Then
                                              d.DialogResult = DialogResult.Yes
                                          ElseIf dialogAct IsNot Nothing AndAlso Not TypeOf d Is SecuritySettingForm2 Then
                                              Dim a As Action(Of Form) = dialogAct
                                              dialogAct = Nothing
                                              ' BeginInvoke posts the action to the dialog's
                                              ' queue, so it runs after this tick returns, inside
                                              ' the dialog's own loop. The local copy a keeps the
                                              ' action after the field has been cleared.
                                              d.BeginInvoke(Sub() a(d))
                                          End If
                                      Next
                                  End Sub
        driver.Start()
        answerer.Start()
        Try
            ' The entry point takes a String array, so an empty one is wrapped as its only
            ' argument. The Finally block disposes both timers even if the program throws.
            GetType(SecuritySettingForm2).Assembly.EntryPoint.Invoke(Nothing, {New String() {}})
        Finally
            driver.Dispose()
            answerer.Dispose()
        End Try
    End Sub

    ''' <summary>A control of a form by its field name (the forms' controls are Friend).</summary>
    Private Shared Function Member(Of T)(ByVal owner As Object, ByVal name As String) As T
        ' Visual Basic exposes WithEvents control members as properties, hence GetProperty. A name
        ' that is not found yields Nothing, and GetValue then throws.
        Return CType(owner.GetType().GetProperty(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).GetValue(owner), T)
    End Function

    ''' <summary>The user clicks the control.</summary>
    Private Shared Sub Click(ByVal owner As Object, ByVal name As String)
        ' Calling the protected OnClick raises Click on any control, including image buttons and
        ' check boxes, and skips the CanSelect check that PerformClick makes.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Member(Of Control)(owner, name), {EventArgs.Empty})
    End Sub

    Private Shared Function Names(ByVal f As Form) As String()
        ' Each row becomes "name=second column", so "admin=UG0" means the group column reads UG0.
        Return Member(Of ListView)(f, "lvUserAccount").Items.Cast(Of ListViewItem)().Select(Function(i) i.Text & "=" & i.SubItems(1).Text).ToArray()
    End Function

    Private Shared Sub SelectUser(ByVal f As Form, ByVal name As String)
        ' First throws when no row has that name.
        Member(Of ListView)(f, "lvUserAccount").Items.Cast(Of ListViewItem)().First(Function(i) i.Text = name).Selected = True
    End Sub

    ''' <summary>The user sets the account dialog and presses OK (the dialog then closes, or is cancelled when it stays open).</summary>
    Private Shared Function UserDialog(ByVal name As String, ByVal group As Integer, ByVal password As String, ByVal again As String) As Action(Of Form)
        ' A name of Nothing leaves the name field as the dialog opened it, and a group below 0
        ' leaves the combo untouched; the two password fields are always set.
        Return Sub(d)
                   If name IsNot Nothing Then Member(Of SoftKeyboard2)(d, "skbUserNameText").TextString = name
                   If group >= 0 Then Member(Of ComboBox)(d, "cmbGroup").SelectedIndex = group
                   Member(Of SoftKeyboard2)(d, "skbPassword").TextString = password
                   Member(Of SoftKeyboard2)(d, "skbPasswordConfirm").TextString = again
                   Click(d, "btnOK")
                   ' If OK left the dialog open because the input was refused, Cancel closes it so
                   ' the run can go on.
                   If d.Visible Then d.DialogResult = DialogResult.Cancel
               End Sub
    End Function

    Private Shared ReadOnly Accounts As String() = {"user:admin=0,pw", "user:bob=2,b"}

    <Fact>
    Public Sub BehindTheLoginTheScreenShowsTheAccountsSortedAndTheLogoutTime()
        ' Al sorts between admin and bob in the shown list, which puts the names in order
        ' regardless of case; the timeout of 30 is shown as 30 minutes.
        Data({"user:admin=0,pw", "user:bob=2,b", "user:Al=1,a", "security:userLoginTimeout=30"})
        Dim shown As String() = Nothing, minutes As Double
        Run(Sub(f)
                shown = Names(f)
                minutes = Member(Of ValueSetControl)(f, "vscNonOperationTime").Value
            End Sub)
        Assert.Equal({"admin=UG0", "Al=UG1", "bob=UG2"}, shown)
        Assert.Equal(30, minutes)
        Assert.Equal("admin", Config.loginUserName)
    End Sub

    <Fact>
    Public Sub WithTheLoginCancelledTheScreenClosesUnfilled()
        Data(Accounts)
        ' With the login cancelled the screen is never filled, so the driver never calls act and
        ' opened stays False. Run returns because the program ends on its own.
        loginAnswer = DialogResult.Cancel
        Dim opened As Boolean = False
        Run(Sub(f) opened = True)
        Assert.False(opened)
    End Sub

    <Fact>
    Public Sub AddingAUserWritesTheAccountAndListsIt()
        Data(Accounts)
        Dim shown As String() = Nothing
        ' Set before Run because the add dialog opens from inside act, on group 3 with a matching
        ' password.
        dialogAct = UserDialog("carol", 3, "c1", "c1")
        Run(Sub(f)
                Click(f, "btnAddUser")
                shown = Names(f)
            End Sub)
        Assert.Equal("3,c1", HostData.Value("accounts.txt", "user:carol"))
        Assert.Contains("carol=UG3", shown)
    End Sub

    <Fact>
    Public Sub PasswordsThatDifferOrAnEmptyNameWriteNoAccount()
        Data(Accounts)
        Run(Sub(f)
                ' Set inside act because each action is used once. Both attempts are refused, the
                ' mismatching passwords and the empty name, so accounts.txt keeps only its two
                ' starting lines.
                dialogAct = UserDialog("carol", 3, "c1", "c2")
                Click(f, "btnAddUser")
                dialogAct = UserDialog("", 3, "c1", "c1")
                Click(f, "btnAddUser")
            End Sub)
        Assert.Equal({"user:admin=0,pw", "user:bob=2,b"}, File.ReadAllLines(Path.Combine(HostData.Folder(), "accounts.txt")))
    End Sub

    <Fact>
    Public Sub ChangingAUserSetsItsGroupAndPassword()
        Data(Accounts)
        ' Nothing keeps bob's name; group 4 and password b2 replace "2,b".
        dialogAct = UserDialog(Nothing, 4, "b2", "b2")
        Run(Sub(f)
                SelectUser(f, "bob")
                Click(f, "btnChangeUserSetting")
            End Sub)
        Assert.Equal("4,b2", HostData.Value("accounts.txt", "user:bob"))
    End Sub

    <Fact>
    Public Sub TheSignedInUserChangesOnlyTheirPasswordAndStaysSignedIn()
        Data(Accounts)
        Dim groupEnabled As Boolean = True
        ' The combo's state is captured before the dialog is filled; group -1 leaves it alone, so
        ' admin's group 0 stays.
        dialogAct = Sub(d)
                        groupEnabled = Member(Of ComboBox)(d, "cmbGroup").Enabled
                        UserDialog(Nothing, -1, "new", "new")(d)
                    End Sub
        Run(Sub(f)
                SelectUser(f, "admin")
                Click(f, "btnChangeUserSetting")
            End Sub)
        Assert.False(groupEnabled)
        Assert.Equal("0,new", HostData.Value("accounts.txt", "user:admin"))
        ' The signed-in password follows the change, so admin stays signed in with the new one.
        Assert.Equal("new", Config.loginPassword)
    End Sub

    <Fact>
    Public Sub DeletingAUserAfterYesRemovesTheAccount()
        Data(Accounts)
        Dim shown As String() = Nothing
        Run(Sub(f)
                SelectUser(f, "bob")
                ' The confirmation is a message dialog, and the answerer says Yes to it.
                Click(f, "btnDeleteUser")
                shown = Names(f)
            End Sub)
        Assert.Null(HostData.Value("accounts.txt", "user:bob"))
        Assert.Equal({"admin=UG0"}, shown)
    End Sub

    <Fact>
    Public Sub TheGroupButtonsFilterTheListAndTheHeaderReversesTheOrder()
        Data(Accounts)
        Dim filtered As String() = Nothing, reversed As String() = Nothing
        Run(Sub(f)
                ' Clicking UG2 once hides group 2, leaving only admin. The second click shows it
                ' again, and clicking column 0 then reverses the order to bob before admin.
                Click(f, "btnUG2")
                filtered = Names(f)
                Click(f, "btnUG2")
                GetType(ListView).GetMethod("OnColumnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Member(Of ListView)(f, "lvUserAccount"), {New ColumnClickEventArgs(0)})
                reversed = Names(f)
            End Sub)
        Assert.Equal({"admin=UG0"}, filtered)
        Assert.Equal({"bob=UG2", "admin=UG0"}, reversed)
    End Sub

    <Fact>
    Public Sub AnAccessRowShowsItsGroupsFromTheMessageFileAndWritesAChange()
        ' A layout access value of 5: the asserted check pattern has box 0 and box 2 set, matching
        ' bits 0 and 2 of 5.
        Data({"user:admin=0,pw", "access:\\\\Layout1=5"})
        Dim rows As Integer, shown As Boolean() = Nothing
        Run(Sub(f)
                Dim layouts As Control = Member(Of Control)(f, "pnlLayoutList")
                rows = layouts.Controls.Count
                ' The access row whose Top is 24 is picked, and its check boxes are taken in
                ' control order.
                Dim boxes As CheckBox() = layouts.Controls.OfType(Of AccessControlBox)().First(Function(b) b.Top = 24).Controls.OfType(Of CheckBox)().ToArray()
                shown = boxes.Select(Function(b) b.Checked).ToArray()
                ' Checking box 1 adds bit 1, so 5 becomes 7, which the assert reads from
                ' accounts.txt.
                boxes(1).Checked = True
            End Sub)
        Assert.Equal(8, rows)
        Assert.Equal({True, False, True, False, False, False, False, False}, shown)
        Assert.Equal("7", HostData.Value("accounts.txt", "access:\\\\Layout1"))
    End Sub

    <Fact>
    Public Sub ChangingTheLogoutTimeWritesIt()
        Data(Accounts)
        ' Setting the value alone writes it; no OK or save is pressed.
        Run(Sub(f) Member(Of ValueSetControl)(f, "vscNonOperationTime").Value = 45)
        Assert.Equal("45", HostData.Value("accounts.txt", "security:userLoginTimeout"))
    End Sub

    <Fact>
    Public Sub SavingWritesTheSecurityDataToTheFile()
        Data(Accounts)
        Dim file As String = Path.Combine(HostData.Folder(), "saved.dat")
        Run(Sub(f)
                ' The save target is set on the file control before Save, and the file is then
                ' expected to hold exactly the account lines.
                Member(Of FZ_CustomControl.FileDialog)(f, "fldSaveFileName").FileName = file
                Click(f, "btnSave")
            End Sub)
        Assert.Equal(Accounts, IO.File.ReadAllLines(file))
    End Sub

    <Fact>
    Public Sub LoadingReplacesTheAccountsAndAsksForANewLogin()
        Data(Accounts)
        Dim file As String = Path.Combine(HostData.Folder(), "load.dat")
        IO.File.WriteAllLines(file, {"user:admin=0,pw2", "user:eve=1,e"})
        Dim shown As String() = Nothing
        Run(Sub(f)
                ' Changed before the load because loading asks for a new login, which has to match
                ' admin's loaded password pw2.
                loginPassword = "pw2"
                Member(Of FZ_CustomControl.FileDialog)(f, "fldLoadFileName").FileName = file
                Click(f, "btnLoad")
                shown = Names(f)
            End Sub)
        Assert.Equal({"admin=UG0", "eve=UG1"}, shown)
        Assert.Equal("pw2", Config.loginPassword)
    End Sub

    <Fact>
    Public Sub ClearingDeletesTheSecurityDataAndWithNoAccountLeftTheScreenCloses()
        Data({"user:admin=0,pw", "access:NormalForm=1", "security:userLoginTimeout=5"})
        Dim closed As Boolean
        Run(Sub(f)
                ' Set inside act, so the first login succeeds and only the login that follows the
                ' clear is cancelled; with no account left, the screen ends up closed.
                loginAnswer = DialogResult.Cancel
                Click(f, "btnDelete")
                closed = f.IsDisposed OrElse Not f.Visible
            End Sub)
        Assert.Empty(File.ReadAllLines(Path.Combine(HostData.Folder(), "accounts.txt")))
        Assert.True(closed)
    End Sub

    <Fact>
    Public Sub AClearTheHostRefusesKeepsTheDataAndTheSignedInScreen()
        Data({"user:admin=0,pw", "user:sam=1,s"})
        ' sam (group 1) signs in instead of the administrator; the clear is refused, so the file
        ' and the screen both stay.
        loginUser = "sam" : loginPassword = "s"
        Dim closed As Boolean = True
        Run(Sub(f)
                loginAnswer = DialogResult.Cancel
                Click(f, "btnDelete")
                closed = f.IsDisposed OrElse Not f.Visible
            End Sub)
        Assert.Equal({"user:admin=0,pw", "user:sam=1,s"}, File.ReadAllLines(Path.Combine(HostData.Folder(), "accounts.txt")))
        Assert.False(closed)
    End Sub

    <Fact>
    Public Sub ConvertingTheFormerPasswordsMakesTheAccountsAndLayoutAccess()
        ' An Administrator account exists for the login; the system lines hold the older passwords
        ' and layout powers that the conversion turns into accounts and access entries.
        Data({"user:Administrator=0,pw"}, "PanDA/passwordAdministrator=a1", "PanDA/passwordSupervisor=s1", "PanDA/passwordOperator=o1", "PanDA/Layout0_power=2", "PanDA/Layout3_power=1")
        loginUser = "Administrator"
        Run(Sub(f) Click(f, "btnConvert"))
        Assert.Equal("0,a1", HostData.Value("accounts.txt", "user:Administrator"))
        Assert.Equal("1,s1", HostData.Value("accounts.txt", "user:Supervisor"))
        Assert.Equal("2,o1", HostData.Value("accounts.txt", "user:Operator"))
        Assert.Equal("3", HostData.Value("accounts.txt", "access:\\\\Layout0"))
        Assert.Equal("7", HostData.Value("accounts.txt", "access:\\\\Layout3"))
        Assert.Equal("", HostData.Value("system.txt", "PanDA/passwordAdministrator"))
        Assert.Equal("0", HostData.Value("system.txt", "PanDA/Layout0_power"))
    End Sub

    <Fact>
    Public Sub AFixedNameInAnotherGroupStopsTheConversion()
        ' Supervisor already exists in group 2, so the conversion stops: no Administrator account
        ' is written and the system password stays a1.
        Data({"user:admin=0,pw", "user:Supervisor=2,s"}, "PanDA/passwordAdministrator=a1")
        Run(Sub(f) Click(f, "btnConvert"))
        Assert.Null(HostData.Value("accounts.txt", "user:Administrator"))
        Assert.Equal("a1", HostData.Value("system.txt", "PanDA/passwordAdministrator"))
    End Sub

    <Fact>
    Public Sub TheFZConversionSetsTheFunctionsOfTheBitsAndAPasswordAgainstThePolicyIsSetAnew()
        ' The stored password zz is shorter than the minimum of 4, so the conversion opens the
        ' user dialog with its policy note shown, and the dialog is answered with zzzz.
        Data({"user:admin=0,pw", "security:passwordMinLength=4"}, "PanDA/passwordString=zz", "PanDA/passwordBit=3")
        Dim noteShown As Boolean
        dialogAct = Sub(d)
                        noteShown = CType(d, UserSettingForm).PasswordPolicyErrorMessageVisible
                        UserDialog(Nothing, -1, "zzzz", "zzzz")(d)
                    End Sub
        ' The conversion is called as a public method of the screen, not through a button.
        Run(Sub(f) CType(f, SecuritySettingForm2).ConvertSecuritySettingFZtoFZ())
        Assert.True(noteShown)
        Assert.Equal("0,zzzz", HostData.Value("accounts.txt", "user:Administrator"))
        Assert.Equal("1", HostData.Value("accounts.txt", "access:\\\\FZ_AdjustmentForm"))
        Assert.Equal("1", HostData.Value("accounts.txt", "access:NoneStopForm"))
        Assert.Null(HostData.Value("accounts.txt", "access:\\\\Operation.PanelToolBox"))
        Assert.Equal("0", HostData.Value("system.txt", "PanDA/passwordBit"))
    End Sub

    <Fact>
    Public Sub ThePasswordPolicyDialogWritesTheLeastLength()
        Data(Accounts)
        dialogAct = Sub(d)
                        Member(Of ValueSetControl)(d, "vscMinLength").Value = 8
                        Click(d, "btnOK")
                    End Sub
        Run(Sub(f) Click(f, "btnPasswordPolicy"))
        Assert.Equal("8", HostData.Value("accounts.txt", "security:passwordMinLength"))
    End Sub

    <Fact>
    Public Sub TheComplianceTabShowsPart11AndTheDialogSetsItBack()
        Data({"user:admin=0,pw", "security:auditTrailMode=1"})
        Directory.CreateDirectory(Path.Combine(HostData.Folder(), "text"))
        ' The text file supplies the labels for the compliance modes; auditTrailMode 1 shows "Part
        ' 11", and picking None in the dialog writes 0.
        File.WriteAllLines(Path.Combine(HostData.Folder(), "text", "FZ-Security.txt"), {"ComplianceModePart11=Part 11", "ComplianceModeNone=None"})
        Dim shown As String = Nothing
        dialogAct = Sub(d)
                        Member(Of RadioButton)(d, "rdoNone").Checked = True
                        Click(d, "btnOK")
                    End Sub
        Run(Sub(f)
                shown = Member(Of Label)(f, "LabelCurrentComplianceMode").Text
                ' ImageButton1 opens the compliance dialog, which the dialog action answers.
                Click(f, "ImageButton1")
            End Sub)
        Assert.Equal("Part 11", shown)
        Assert.Equal("0", HostData.Value("accounts.txt", "security:auditTrailMode"))
    End Sub
End Class
