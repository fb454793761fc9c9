' Gives the security settings form its file, login and conversion actions: saving, loading,
' clearing and converting the stored security data, plus the shared login and parameter helpers
' that the rest of the form calls. Almost every action first calls LoginCheck and closes the form
' if login is cancelled. Each action then calls an FZ_FormBase routine with Config.loginUserName
' and Config.loginPassword, and treats a nonzero return as failure. Load, clear and convert can
' change which credentials are valid. After them the code clears or replaces the stored
' credentials, checks login again and then calls RefreshSecurityData. A one-shot timer does the
' first data load after the form opens.
Imports FZ_FormBase
Imports FZ_CustomControl

Partial Public Class SecuritySettingForm2
    Inherits FZ_PanDAForm.FZ_PanDAForm

#Region "Member"

    ''' <summary>
    ''' Caption for the invalid-login dialog in LoginCheck. It is Shared because LoginCheck is
    ''' Shared and needs no form instance.
    ''' </summary>
    Private Shared TitleText As String

    ''' <summary>
    ''' Message shown by LoginCheck, at most once per call, when the stored credentials are
    ''' rejected.
    ''' </summary>
    Private Shared MsgLoginInvalid As String

    Private listAccessControls() As AccessControlBox
    Private beforeColumn As Integer = 0
    Private beforeAscending As Boolean = True



    ''' <summary>
    ''' Kind of legacy password data found by GetConvertDataType, compared with pandaMode in
    ''' SecurityConvert. UNKNOWN means neither legacy password key holds a value.
    ''' </summary>
    Private Enum ApplicationPanDAMode As Integer
        FJ = 1
        FZ = 2
        UNKNOWN = -1
    End Enum

    ''' <summary>
    ''' Bit flags for ClearSecurityData; All = 7 is UserList (1) + AccessControl (2) + EtcSetting
    ''' (4).
    ''' </summary>
    Public Enum CLEAR_MODE As Integer
        UserList = 1
        AccessControl = 2
        EtcSetting = 4
        All = 7

    End Enum

    ''' <summary>
    ''' Bit flags tested against the legacy "passwordBit" value; for example, 5 means SwitchAdjust
    ''' (1) plus ChangeLayout (4).
    ''' </summary>
    Public Enum PASSWORD_BIT As Integer
        SwitchAdjust = 1
        NonStopAdjust = 2
        ChangeLayout = 4
        ToolBox = 8
    End Enum

    Public Enum FOLDERNAME
        Root
        RAMDisk
        USBDisk
    End Enum

    ''' <summary>
    ''' Stored in a user list item's Tag and read back in lvUserAccount_SelectedIndexChanged.
    ''' </summary>
    Private Structure UserInfo
        Dim UserName As String
        Dim UserGroupNo As Integer
        Dim Password As String
    End Structure
#End Region

#Region "Initialize"
    ''' <summary>
    ''' ClientSize excludes the scrollbar, so the header stays as wide as the visible rows.
    ''' </summary>
    Private Sub pnlAccessControlList_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pnlAccessControlList.Resize
        Me.pnlAccessControlListHeader.Width = Me.pnlAccessControlList.ClientSize.Width
    End Sub

    Private Sub pnlLayoutList_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pnlLayoutList.Resize
        Me.pnlLayoutListHeader.Width = Me.pnlLayoutList.ClientSize.Width
    End Sub
#End Region

#Region "Operation"
    ''' <summary>
    ''' Toggles every user-group button together. A black foreground switches to image 0 with white
    ''' text, anything else switches to image 1 with black text. Each group button then copies the
    ''' same image and colour before the list is rebuilt.
    ''' </summary>
    Private Sub btnAllUG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllUG.Click
        Dim bg As Int32

        If btnAllUG.ForeColor = Color.Black Then
            bg = 0
            btnAllUG.ImageEnabledOFF = lstButtonImage.Images(bg)
            btnAllUG.ForeColor = Color.White
        Else
            bg = 1
            btnAllUG.ImageEnabledOFF = lstButtonImage.Images(bg)
            btnAllUG.ForeColor = Color.Black
        End If
        btnUG0.ImageEnabledOFF = lstButtonImage.Images(bg)
        btnUG0.ForeColor = btnAllUG.ForeColor
        btnUG1.ImageEnabledOFF = lstButtonImage.Images(bg)
        btnUG1.ForeColor = btnAllUG.ForeColor
        btnUG2.ImageEnabledOFF = lstButtonImage.Images(bg)
        btnUG2.ForeColor = btnAllUG.ForeColor
        btnUG3.ImageEnabledOFF = lstButtonImage.Images(bg)
        btnUG3.ForeColor = btnAllUG.ForeColor
        btnUG4.ImageEnabledOFF = lstButtonImage.Images(bg)
        btnUG4.ForeColor = btnAllUG.ForeColor
        btnUG5.ImageEnabledOFF = lstButtonImage.Images(bg)
        btnUG5.ForeColor = btnAllUG.ForeColor
        btnUG6.ImageEnabledOFF = lstButtonImage.Images(bg)
        btnUG6.ForeColor = btnAllUG.ForeColor
        btnUG7.ImageEnabledOFF = lstButtonImage.Images(bg)
        btnUG7.ForeColor = btnAllUG.ForeColor
        RefreshUserList()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' With nothing selected both buttons are enabled. When the selected item's UserInfo names the
    ''' logged-in user, only delete is disabled, so the current account cannot be deleted here.
    ''' </summary>
    Private Sub lvUserAccount_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvUserAccount.SelectedIndexChanged
        If lvUserAccount.SelectedIndices.Count = 0 Then
            btnChangeUserSetting.Enabled = True
            btnDeleteUser.Enabled = True
            Return
        End If

        Dim lvt As UserInfo
        lvt = lvUserAccount.Items(lvUserAccount.SelectedIndices(0)).Tag
        If lvt.UserName = Config.loginUserName Then
            btnDeleteUser.Enabled = False
        Else
            btnChangeUserSetting.Enabled = True
            btnDeleteUser.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Every change is saved at once under "userLoginTimeout" as the integer value in text form,
    ''' after the login is checked again.
    ''' </summary>
    Private Sub vscNonOperationTime_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles vscNonOperationTime.ValueChanged
        If LoginCheck() = False Then
            Me.Close()
            Return
        End If
        Dim tm As Integer = CInt(CType(sender, ValueSetControl).Value)
        Dim ret As Integer = FZ_FormBase.FZ_FormBase.SetSecurityParameter(Config.loginUserName, Config.loginPassword, "userLoginTimeout", CStr(tm))
        If ret <> 0 Then
            MessageDialog.Show(GetText("ResistrationError"), Me.Text)
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If LoginCheck() = False Then
            Me.Close()
            Return
        End If
        Dim fn As String = Me.fldSaveFileName.FileName
        Try
            ' Used only as a check: GetFullPath throws on a malformed path, so the save is
            ' refused. The returned path is discarded.
            System.IO.Path.GetFullPath(fn)
        Catch ex As Exception
            MessageDialog.Show(GetText("ExitsFileError"), Me.Text)
            Return
        End Try
        Dim ret As Integer = FZ_FormBase.FZ_FormBase.SaveSecurityData(Config.loginUserName, Config.loginPassword, fn)
        If ret <> 0 Then
            MessageDialog.Show(GetText("ResistrationError"), Me.Text)
        Else
            MessageDialog.Show(GetText("SaveCompleteMessage"), Me.Text)
        End If
    End Sub

    ''' <summary>
    ''' The file is checked for existence before any login check; LoadSecurityDataSub does the login
    ''' check. Any exception is shown as raw text.
    ''' </summary>
    Private Sub btnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoad.Click
        Try
            Dim fn As String = Me.fldLoadFileName.FileName


            Dim exist As Boolean
            exist = FZ_FormBase.FZ_FormBase.IsExistFile(fn)
            If exist Then
                Me.LoadSecurityDataSub(fn)
            Else
                MessageDialog.Show(GetText("ExitsFileError"), Me.Text)
            End If

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If LoginCheck() = False Then
            Me.Close()
            Return
        End If
        ' Clears all three categories at once. Afterwards the old credentials may no longer exist,
        ' so they are blanked and LoginCheck runs again, which shows the login dialog if blank
        ' ones are rejected.
        Dim ret As Integer = FZ_FormBase.FZ_FormBase.ClearSecurityData(Config.loginUserName, Config.loginPassword, CLEAR_MODE.All)
        If ret <> 0 Then
            MessageDialog.Show(GetText("ResistrationError"), Me.Text)
            Return
        End If
        Config.loginPassword = ""
        Config.loginUserName = ""

        If LoginCheck() = False Then
            Me.Close()
            Return
        End If
        RefreshSecurityData()
    End Sub

    Private Sub btnConvert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConvert.Click
        Dim r As DialogResult
        ' The {0} in the message text is replaced by a line break.
        r = MessageDialog.Show(String.Format(GetText("SaveConvertMessage"), vbCrLf), Me.Text, MessageBoxButtons.OKCancel)
        If r = DialogResult.Cancel Then
            Return
        End If

        Me.SecurityConvert()
    End Sub

    Private Sub LoadSecurityDataSub(ByVal filename As String)
        If LoginCheck() = False Then
            Me.Close()
            Return
        End If
        ' The loaded data can define other accounts, so the old credentials are blanked and login
        ' is checked again against the new data. The data is then saved and the form refreshed.
        Dim ret As Integer = FZ_FormBase.FZ_FormBase.LoadSecurityData(Config.loginUserName, Config.loginPassword, filename)
        If (ret <> 0) Then
            MessageDialog.Show(GetText("ResistrationError"), Me.Text)
            Return
        End If
        Config.loginUserName = ""
        Config.loginPassword = ""

        If LoginCheck() = False Then
            Me.Close()
            Return
        End If

        'データを保存する
        FZ_FormBase.FZ_FormBase.SaveSecurityData(Config.loginUserName, Config.loginPassword, "")

        RefreshSecurityData()
    End Sub

    ''' <summary>
    ''' Chooses a converter from the pair of stored data kind and current pandaMode. On any nonzero
    ''' result it shows DataTransError1 followed by any extra text. On success it checks login
    ''' again, since conversion creates accounts and may change the password, then refreshes.
    ''' </summary>
    Private Sub SecurityConvert()
        If LoginCheck() = False Then
            Me.Close()
            Return
        End If

        Dim ConvertDataType As ApplicationPanDAMode
        ConvertDataType = Me.GetConvertDataType()

        Dim ret As Integer
        Dim message As String = ""
        ret = -1
        Dim message2 As String = ""
        ' Case table: FJ data under FJ uses FJtoFJ, FZ data under FJ uses FZtoFJ, FZ under FZ uses
        ' FZtoFZ. FJ data under FZ and UNKNOWN data both fail with -1.
        If (ConvertDataType = ApplicationPanDAMode.FJ And Me.pandaMode = ApplicationPanDAMode.FJ) Then
            ret = Me.ConvertSecuritySettingFJtoFJ()
            ' Set before the result is known; it is shown only if ret is nonzero.
            message2 = GetText("DataTransError2")

        ElseIf (ConvertDataType = ApplicationPanDAMode.FZ And Me.pandaMode = ApplicationPanDAMode.FJ) Then
            ret = Me.ConvertSecuritySettingFZtoFJ()
            message2 = GetText("DataTransError2")

        ElseIf (ConvertDataType = ApplicationPanDAMode.FJ And Me.pandaMode = ApplicationPanDAMode.FZ) Then
            ret = -1

        ElseIf (ConvertDataType = ApplicationPanDAMode.FZ And Me.pandaMode = ApplicationPanDAMode.FZ) Then
            ret = Me.ConvertSecuritySettingFZtoFZ()

        Else
            ret = -1
        End If

        If (ret <> 0) Then
            message2 = GetText("DataTransError1") + message2
            ' Semicolons in the message texts act as line separators.
            message2 = message2.Replace(";", vbCrLf)
            MessageDialog.Show(message2, GetText("SecurityConvert"))
        Else
            If LoginCheck() = False Then
                Me.Close()
                Return
            End If

            RefreshSecurityData()
        End If
    End Sub


    ''' <summary>
    ''' "passwordAdministrator" is tested first, so FJ wins when both keys hold values. A key counts
    ''' only if the read returns 0 and the value is non-empty.
    ''' </summary>
    Private Function GetConvertDataType() As ApplicationPanDAMode
        Dim value As String = ""
        If (FZ_FormBase.FZ_FormBase.GetSystemData("PanDA", "passwordAdministrator", value) = 0 AndAlso value.Length > 0) Then
            Return ApplicationPanDAMode.FJ
        ElseIf (FZ_FormBase.FZ_FormBase.GetSystemData("PanDA", "passwordString", value) = 0 AndAlso value.Length > 0) Then
            Return ApplicationPanDAMode.FZ
        End If

        Return ApplicationPanDAMode.UNKNOWN
    End Function

    ''' <summary>
    ''' Moves the single legacy FZ password and its passwordBit flags into the account-based model.
    ''' Each set bit grants access level 1 to its targets. The legacy keys are then cleared and an
    ''' "Administrator" account in group 0 is created with the old password. Once CheckUserInfo
    ''' passes, the function returns 0 whatever SetAccessControl or SetUserAccount returned.
    ''' </summary>
    Public Function ConvertSecuritySettingFZtoFZ() As Integer
        'ユーザ名登録をチェック
        If (Me.CheckUserInfo(True) <> 0) Then
            Return -1
        End If

        Dim ret As Integer
        Dim password As String = ""
        FZ_FormBase.FZ_FormBase.GetSystemData("PanDA", "passwordString", password)
        ret = Security.GetSystemDataInt("PanDA", "passwordBit", 0)
        ' Example: passwordBit 6 (NonStopAdjust 2 + ChangeLayout 4) sets the five panel entries
        ' and "NoneStopForm" to 1. The SwitchAdjust and ToolBox blocks are skipped, although
        ' PanelToolBox is already set by ChangeLayout.
        If (ret And SecuritySettingForm2.PASSWORD_BIT.ChangeLayout) <> 0 Then
            FZ_FormBase.FZ_FormBase.SetAccessControl(Config.loginUserName, Config.loginPassword, "\\Operation.PanelControl", 1)
            FZ_FormBase.FZ_FormBase.SetAccessControl(Config.loginUserName, Config.loginPassword, "\\Operation.PanelFlow", 1)
            FZ_FormBase.FZ_FormBase.SetAccessControl(Config.loginUserName, Config.loginPassword, "\\Operation.PanelDetail", 1)
            FZ_FormBase.FZ_FormBase.SetAccessControl(Config.loginUserName, Config.loginPassword, "\\Operation.PanelWindowNavi", 1)
            FZ_FormBase.FZ_FormBase.SetAccessControl(Config.loginUserName, Config.loginPassword, "\\Operation.PanelToolBox", 1)
        End If

        If (ret And SecuritySettingForm2.PASSWORD_BIT.NonStopAdjust) <> 0 Then
            FZ_FormBase.FZ_FormBase.SetAccessControl(Config.loginUserName, Config.loginPassword, "NoneStopForm", 1)
        End If

        If (ret And SecuritySettingForm2.PASSWORD_BIT.SwitchAdjust) <> 0 Then
            FZ_FormBase.FZ_FormBase.SetAccessControl(Config.loginUserName, Config.loginPassword, "\\FZ_AdjustmentForm", 1)
        End If

        If (ret And SecuritySettingForm2.PASSWORD_BIT.ToolBox) <> 0 Then
            FZ_FormBase.FZ_FormBase.SetAccessControl(Config.loginUserName, Config.loginPassword, "\\Operation.PanelToolBox", 1)
        End If

        ' The legacy keys are cleared before the account is written. From here on the old password
        ' exists only in the local variable.
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "passwordBit", "0")
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "passwordString", "")
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "passwordUsed", "False")

        ' If the account cannot be set, a password dialog opens, filled with the same name, group
        ' 0 and password, with its policy error message shown.
        ret = FZ_FormBase.FZ_FormBase.SetUserAccount(Config.loginUserName, Config.loginPassword, "Administrator", 0, password)
        If (ret <> 0) Then
            Using userSetting As New UserSettingForm(UserSettingForm.MODIFY_TYPE.PASSWORD, "Administrator", 0, password)
                userSetting.Text = Me.GetText("SecurityConvert")
                userSetting.PasswordPolicyErrorMessageVisible = True
                userSetting.ShowDialog()
            End Using
        End If

        Return 0
    End Function

    ''' <summary>
    ''' Same flow as ConvertSecuritySettingFZtoFZ, but only the SwitchAdjust bit is carried over, as
    ''' access level 1 on "FZ_PanDA.SelectLayout".
    ''' </summary>
    Public Function ConvertSecuritySettingFZtoFJ() As Integer
        'ユーザ名登録をチェック
        If (Me.CheckUserInfo(True) <> 0) Then
            Return -1
        End If

        Dim ret As Integer
        Dim password As String = ""
        FZ_FormBase.FZ_FormBase.GetSystemData("PanDA", "passwordString", password)
        ret = Security.GetSystemDataInt("PanDA", "passwordBit", 0)
        If (ret And PASSWORD_BIT.SwitchAdjust) <> 0 Then
            FZ_FormBase.FZ_FormBase.SetAccessControl(Config.loginUserName, Config.loginPassword, "FZ_PanDA.SelectLayout", 1)
        End If

        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "passwordBit", "0")
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "passwordString", "")
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "passwordUsed", "False")

        ret = FZ_FormBase.FZ_FormBase.SetUserAccount(Config.loginUserName, Config.loginPassword, "Administrator", 0, password)
        If (ret <> 0) Then
            Using userSetting As New UserSettingForm(UserSettingForm.MODIFY_TYPE.PASSWORD, "Administrator", 0, password)
                userSetting.Text = Me.GetText("SecurityConvert")
                userSetting.PasswordPolicyErrorMessageVisible = True
                userSetting.ShowDialog()
            End Using
        End If
        Return 0
    End Function


    ''' <summary>
    ''' Converts legacy FJ data, which holds three role passwords and a "power" value per layout.
    ''' Unlike the FZ converters, all three built-in accounts must have their expected groups.
    ''' </summary>
    Public Function ConvertSecuritySettingFJtoFJ() As Integer
        'ユーザ名登録をチェック
        If (Me.CheckUserInfo() <> 0) Then
            Return -1
        End If

        Dim ret As Integer
        Dim operatorPassword As String = ""
        Dim supervisorPassword As String = ""
        Dim administratorPassword As String = ""
        FZ_FormBase.FZ_FormBase.GetSystemData("PanDA", "passwordOperator", operatorPassword)
        FZ_FormBase.FZ_FormBase.GetSystemData("PanDA", "passwordSupervisor", supervisorPassword)
        FZ_FormBase.FZ_FormBase.GetSystemData("PanDA", "passwordAdministrator", administratorPassword)

        Dim Layout As Integer
        ' For layouts 0 to 7, power maps to an access level: 0→0, 1→7, 2→3, 3→1. For example,
        ' "Layout3_power" = 2 gives "\\Layout3" level 3. Other values leave access unchanged, but
        ' every power key is still reset to "0".
        For Layout = 0 To 7
            ret = Security.GetSystemDataInt("PanDA", "Layout" + Layout.ToString() + "_power", 0)
            Select Case ret
                Case 0
                    FZ_FormBase.FZ_FormBase.SetAccessControl(Config.loginUserName, Config.loginPassword, "\\Layout" + Layout.ToString(), 0)
                Case 1
                    FZ_FormBase.FZ_FormBase.SetAccessControl(Config.loginUserName, Config.loginPassword, "\\Layout" + Layout.ToString(), 7)
                Case 2
                    FZ_FormBase.FZ_FormBase.SetAccessControl(Config.loginUserName, Config.loginPassword, "\\Layout" + Layout.ToString(), 3)
                Case 3
                    FZ_FormBase.FZ_FormBase.SetAccessControl(Config.loginUserName, Config.loginPassword, "\\Layout" + Layout.ToString(), 1)
            End Select

            FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" + Layout.ToString() + "_power", "0")
        Next

        ' Accounts are created in the order Operator (group 2), Supervisor (1), Administrator (0).
        ' A failure for any of them opens its own password dialog.
        ret = FZ_FormBase.FZ_FormBase.SetUserAccount(Config.loginUserName, Config.loginPassword, "Operator", 2, operatorPassword)
        If (ret <> 0) Then
            Using userSetting As New UserSettingForm(UserSettingForm.MODIFY_TYPE.PASSWORD, "Operator", 2, operatorPassword)
                userSetting.Text = Me.GetText("SecurityConvert")
                userSetting.PasswordPolicyErrorMessageVisible = True
                userSetting.ShowDialog()
            End Using
        End If

        ret = FZ_FormBase.FZ_FormBase.SetUserAccount(Config.loginUserName, Config.loginPassword, "Supervisor", 1, supervisorPassword)
        If (ret <> 0) Then
            Using userSetting As New UserSettingForm(UserSettingForm.MODIFY_TYPE.PASSWORD, "Supervisor", 1, supervisorPassword)
                userSetting.Text = Me.GetText("SecurityConvert")
                userSetting.PasswordPolicyErrorMessageVisible = True
                userSetting.ShowDialog()
            End Using
        End If

        ret = FZ_FormBase.FZ_FormBase.SetUserAccount(Config.loginUserName, Config.loginPassword, "Administrator", 0, administratorPassword)
        If (ret <> 0) Then
            Using userSetting As New UserSettingForm(UserSettingForm.MODIFY_TYPE.PASSWORD, "Administrator", 0, administratorPassword)
                userSetting.Text = Me.GetText("SecurityConvert")
                userSetting.PasswordPolicyErrorMessageVisible = True
                userSetting.ShowDialog()
            End Using
        End If

        ' Only the password is replaced. Config.loginUserName keeps its value, so the next
        ' LoginCheck in SecurityConvert tries the current name with the legacy administrator
        ' password.
        Config.loginPassword = administratorPassword
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "passwordOperator", "")
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "passwordSupervisor", "")
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "passwordAdministrator", "")

        Return 0
    End Function

    ''' <summary>
    ''' Checks all three built-in accounts.
    ''' </summary>
    Public Shared Function CheckUserInfo() As Integer
        Return SecuritySettingForm2.CheckUserInfo(False)
    End Function

    ''' <summary>
    ''' Each list entry has the form "name=group,...". The group is the text between '=' and the
    ''' first ','; for example, "Supervisor=1,x" gives name "Supervisor" and group "1". The result
    ''' is -1 if the list cannot be read or a built-in name has the wrong group; names that are
    ''' missing pass. AdminOnly checks only "Administrator".
    ''' </summary>
    Public Shared Function CheckUserInfo(ByVal AdminOnly As Boolean) As Integer
        Dim val() As String = {}
        If (FZ_FormBase.FZ_FormBase.GetUserAccountList(Config.loginUserName, Config.loginPassword, val) <> 0) Then
            Return -1
        End If

        Dim value As String
        Dim ValueUserName As String
        Dim ValueUserGroup As String
        For Each value In val
            ValueUserName = value.Split("="c)(0)
            ValueUserGroup = value.Split("="c)(1).Split(","c)(0)

            If ((ValueUserName = "Administrator") And (ValueUserGroup <> "0")) Then
                Return -1
            End If

            If (AdminOnly) Then
                Continue For
            End If

            If ((ValueUserName = "Supervisor") And (ValueUserGroup <> "1")) Then
                Return -1
            End If

            If ((ValueUserName = "Operator") And (ValueUserGroup <> "2")) Then
                Return -1
            End If

        Next

        Return 0
    End Function

    ''' <summary>
    ''' The return code of GetSecurityParameter is ignored. An empty value, read or not, gives def.
    ''' </summary>
    Public Shared Function GetSecurityDataStr(ByVal dataIdent As String, ByVal def As String) As String
        Dim value As String = ""
        FZ_FormBase.FZ_FormBase.GetSecurityParameter(Config.loginUserName, Config.loginPassword, dataIdent, value)
        If (value <> "") Then
            Return value
        End If

        Return def
    End Function

    ''' <summary>
    ''' Any value that fails Integer.Parse, including empty, gives def; "abc" returns def, "30"
    ''' returns 30.
    ''' </summary>
    Public Shared Function GetSecurityDataInt(ByVal dataIdent As String, ByVal def As Integer) As Integer
        Dim value As String = ""
        FZ_FormBase.FZ_FormBase.GetSecurityParameter(Config.loginUserName, Config.loginPassword, dataIdent, value)
        Dim val As Integer
        Try
            val = Integer.Parse(value)
        Catch ex As Exception
            Return def
        End Try

        Return val
    End Function

    ''' <summary>
    ''' Boolean.Parse accepts "True" or "False" in any letter case. Anything else, including empty,
    ''' gives def.
    ''' </summary>
    Public Shared Function GetSecurityDataBool(ByVal dataIdent As String, ByVal def As Boolean) As Boolean
        Dim value As String = ""
        FZ_FormBase.FZ_FormBase.GetSecurityParameter(Config.loginUserName, Config.loginPassword, dataIdent, value)
        Dim val As Boolean
        Try
            val = Boolean.Parse(value)
        Catch ex As Exception
            Return def
        End Try

        Return val
    End Function


    ''' <summary>
    ''' Shows the invalid-login message on the first failure.
    ''' </summary>
    Friend Shared Function LoginCheck() As Boolean
        Return LoginCheck(True)
    End Function
    ''' <summary>
    ''' Loops until UserLogin with Config's credentials and GetUserLoginInfo both return 0, testing
    ''' Config again after each dialog. The password is blanked before each prompt and the message
    ''' appears at most once. Cancel returns False, and every caller here then closes the form.
    ''' </summary>
    Friend Shared Function LoginCheck(ByVal msgenabled As Boolean) As Boolean
        Do While FZ_FormBase.FZ_FormBase.UserLogin(Config.loginUserName, Config.loginPassword) <> 0 OrElse _
                 FZ_FormBase.FZ_FormBase.GetUserLoginInfo(String.Empty) <> 0
            If msgenabled Then
                MessageDialog.Show(MsgLoginInvalid, TitleText)
                msgenabled = False
            End If

            Config.loginPassword = ""
            Dim result As DialogResult = LoginDialog.Show(Config.loginUserName, Config.loginPassword, False)
            If result = DialogResult.Cancel Then
                Return False
            End If
        Loop
        Return True
    End Function
#End Region

#Region "PasswordComplianceMode"
    ''' <summary>
    ''' Only Abort from the policy dialog closes this form; OK and Cancel leave it open.
    ''' </summary>
    Private Sub btnPasswordPolicy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPasswordPolicy.Click
        If SecuritySettingForm2.LoginCheck() = False Then
            Me.Close()
            Return
        End If
        Using setting As New PasswordPolicySettingForm()
            Select Case setting.ShowDialog()
                Case DialogResult.OK
                Case DialogResult.Cancel
                Case DialogResult.Abort
                    Me.Close()
            End Select
        End Using
    End Sub
#End Region

#Region "PasswordComplianceMode"
    'Open Compliance Setting Window
    Private Sub ImageButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImageButton1.Click
        Using setting As New ComplianceSettingForm()
            setting.ShowDialog()
        End Using
    End Sub

    ''' <summary>
    ''' auditTrailMode 1 gives the Part11 text. Any other value, including the default 0 when the
    ''' parameter cannot be read, gives the none text.
    ''' </summary>
    Private Function GetComplianceModeText() As String
        Dim Mode As Int32 = GetSecurityDataInt("auditTrailMode", 0)
        Dim retstring As String = ""
        Select Case Mode
            Case 1
                retstring = GetText("ComplianceModePart11")
            Case Else
                retstring = GetText("ComplianceModeNone")
        End Select
        Return retstring
    End Function

#End Region
    ''' <summary>
    ''' The timer disables itself first, so this initial load runs once. It checks login without the
    ''' invalid-login message, then fills the user list, access controls, other settings and the
    ''' compliance label.
    ''' </summary>
    Private Sub tmComfirmDlg_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmComfirmDlg.Tick
        tmComfirmDlg.Enabled = False
        If LoginCheck(False) = False Then
            Me.Close()
            Return
        End If
        RefreshUserList(0, True)
        RefreshAccessControl()
        RefreshEtcSetting()
        Me.LabelCurrentComplianceMode.Text = Me.GetComplianceModeText()
    End Sub

End Class
