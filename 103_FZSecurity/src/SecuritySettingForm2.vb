' Implements the security settings window: it builds per-layout and per-operation access rows from
' a language-specific message profile, lists user accounts filtered by group toggle buttons, and
' adds, edits and deletes users through UserSettingForm. The constructor creates the access rows
' in listAccessControls before the form loads, and LoadProc then fills captions and sets up the
' compliance tab. User-list refreshes run through RefreshUserList, which checks the login, fetches
' and parses accounts, sorts them and applies the PreviewGroup bitmask. The column and direction
' last used are kept in beforeColumn and beforeAscending, so later refreshes keep the same order.
Imports FZ_FormBase.FZ_FormBase
Imports FZ_CustomControl.SharedClass
Imports FZ_CustomControl
Imports System.Text.RegularExpressions
Imports System.Runtime.InteropServices
Imports System.IO


Partial Public Class SecuritySettingForm2
    Inherits FZ_PanDAForm.FZ_PanDAForm

    Friend WithEvents grpLayoutLimitation As FZ_CustomControl.GroupPanel
    Friend WithEvents grpOperationLimitation As FZ_CustomControl.GroupPanel
    Friend WithEvents grpSecurityConvert As FZ_CustomControl.GroupPanel
    Friend WithEvents lblConvertWarningMessage As FZ_CustomControl.LabelEx
    Friend WithEvents btnConvert As FZ_CustomControl.ImageButton
    Friend WithEvents TabComplianceMode As System.Windows.Forms.TabPage
    Friend WithEvents lblAuditTrailModeNotice As FZ_CustomControl.LabelEx
    Friend WithEvents btnPasswordPolicy As FZ_CustomControl.ImageButton
    Friend WithEvents LabelCurrentComplianceMode As System.Windows.Forms.Label
    Friend WithEvents ImageButton1 As FZ_CustomControl.ImageButton
    Friend WithEvents LabelCurrentComplianceModeTitle As System.Windows.Forms.Label
    ''' <summary>
    ''' Enabled as the last step of LoadProc, after labels and the tab switcher are ready.
    ''' </summary>
    Friend WithEvents tmComfirmDlg As System.Windows.Forms.Timer

    Private _previewGroup As Integer = 0
    ''' <summary>
    ''' Set from the layout keys in InitAccessControl. It keeps UNKNOWN when no message profile is
    ''' found, because that method returns before reaching the check.
    ''' </summary>
    Private pandaMode As ApplicationPanDAMode = ApplicationPanDAMode.UNKNOWN

    ''' <summary>
    ''' InitializeComponent must run first so that pnlLayoutList and pnlAccessControlList exist when
    ''' InitAccessControl adds rows. The setting text data is opened before the rows are built, so
    ''' their captions come from it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        OpenTextData("FZ-Security_Setting")
        InitAccessControl()
    End Sub

    ''' <summary>
    ''' Called once from LoadProc after "FZ-Security" text data is opened. Layout is suspended so
    ''' the many caption changes and the column additions are applied in one pass.
    ''' </summary>
    Private Sub SetupLabel()
        Me.SuspendLayout()

        Me.Text = GetText("Title")

        ' 外枠の設定
        TabAccountList.Text = GetText("AccountListTab")
        TabLayoutLimitation.Text = GetText("LayoutLimitationTab")
        TabOperationLimitation.Text = GetText("OperationLimitationTab")
        TabSettingData.Text = GetText("SettingDataTab")
        TabComplianceMode.Text = GetText("ComplianceTab")

        ' [TabAccountList]
        lvUserAccount.View = View.Details
        lvUserAccount.Columns.Add(New ColHeader(GetText("UserName"), 181, HorizontalAlignment.Left, True))
        lvUserAccount.Columns.Add(New ColHeader(GetText("GroupId"), 125, HorizontalAlignment.Left, True))

        ' [TabSettingData]
        fldSaveFileName.Filter = GetText("FileFilter")
        fldLoadFileName.Filter = GetText("FileFilter")

        Me.grpNonOperationLogout.TitleText = GetText("NonOperationLogout")
        lblMinutes.Text = GetText("Minutes")
        lblNonOperationTime.Text = GetText("NonOperationTime")

        Me.grpUserAccount.TitleText = GetText("UserAccount")
        btnAllUG.Text = GetText("AllGroup")
        lblFilterGroup.Text = GetText("GroupFilter")
        btnDeleteUser.Text = GetText("DeleteUser")
        btnChangeUserSetting.Text = GetText("UserSetting")
        btnAddUser.Text = GetText("AddUser")

        ' [TabLayoutLimitation]
        Me.grpLayoutLimitation.TitleText = GetText("LayoutLimitation")

        ' [TabOperationLimitation]
        Me.grpOperationLimitation.TitleText = GetText("OperationLimitation")

        ' [TabSettingData]
        ' [SecurityConvert]
        Me.grpSecurityConvert.TitleText = GetText("SecurityConvert")
        lblConvertWarningMessage.Text = GetText("ConvertWarningMessage")
        btnConvert.Text = GetText("ConvertExecute")

        ' [DeleteSettingData]
        grpDeleteSettingFile.TitleText = GetText("DeleteSettingData")
        lblWarning.Text = GetText("DeleteWarningMessage")
        btnDelete.Text = GetText("Delete")

        ' [LoadFromFile]
        grpLoadFromFile.TitleText = GetText("LoadFromFile")
        btnLoad.Text = GetText("Load")
        lblLoadFileName.Text = GetText("LoadFileName")

        ' [SaveToFile]
        grpSaveToFile.TitleText = GetText("SaveToFile")
        btnSave.Text = GetText("Save")
        lblSaveFileName.Text = GetText("SaveFileName")

        ' [TabComplianceMode]
        btnClose.Text = GetText("Close")
        btnPasswordPolicy.Text = GetText("PasswordExSetting")
        ' Semicolons in the stored notice text become line breaks, so one text entry can span
        ' several lines.
        lblAuditTrailModeNotice.Text = GetText("ComplianceNotice").Replace(";", vbCrLf)
        LabelCurrentComplianceModeTitle.Text = GetText("ComplianceModeCurrent")
        ImageButton1.Text = GetText("ComplianceModeBtnChange")

        TitleText = Me.Text
        MsgLoginInvalid = GetText("ReloginMessage2")
        ' lvUserAccount_ColumnClick has no Handles clause, so it is wired to the list view here.
        AddHandler lvUserAccount.ColumnClick, AddressOf lvUserAccount_ColumnClick

        Me.ResumeLayout(False)
    End Sub

    ''' <summary>
    ''' アクセス権設定一覧の初期化
    ''' </summary>
    Private Sub InitAccessControl()
        ' The configured language picks which FZ-Security_Setting_<language>.msg profile is read.
        Dim languageName As String = ""
        GetSystemData("Configuration", "language", languageName)

        Dim strCoreRAPath As String = GetCoreRAPath()
        Dim strMessage As String = strCoreRAPath & "Message\"
        Dim path As String = ""

        ' Each pass tries the Message subfolder and then the core folder. After the first pass the
        ' language falls back to "eng", and after the second to "jpn". If a third miss occurs, the
        ' method returns without building any rows. For example, with an unavailable language, six
        ' paths are checked before giving up.
        For i As Integer = 0 To 2
            path = strMessage & "FZ-Security_Setting_" & languageName & ".msg"

            If File.Exists(path) Then
                Exit For
            End If

            path = strCoreRAPath & "FZ-Security_Setting_" & languageName & ".msg"

            If File.Exists(path) Then
                Exit For
            End If

            If (i = 0) Then
                languageName = "eng"
            ElseIf (i = 1) Then
                languageName = "jpn"
            ElseIf (i = 2) Then
                Return
            End If
        Next

        Dim listKeysLayout As New ArrayList
        Dim listValuesLayout As New ArrayList
        Dim listKeysAccessControl As New ArrayList
        Dim listValuesAccessControl As New ArrayList
        ' Index 0 holds the number of LayoutSetting entries and index 1 the number of
        ' AccessControlSetting entries. These counts size and fill listAccessControls.
        Dim AuthorizeCount(1) As Integer

        Me.SuspendLayout()

        GetProfileData(path, "LayoutSetting", listKeysLayout, listValuesLayout, AuthorizeCount(0))
        GetProfileData(path, "AccessControlSetting", listKeysAccessControl, listValuesAccessControl, AuthorizeCount(1))

        ' The layout keys decide the mode: "\\Layout0" selects FJ, otherwise "\\FZ_AdjustmentForm"
        ' selects LORLANIA.
        If listKeysLayout.Contains("\\Layout0") Then
            pandaMode = ApplicationPanDAMode.FJ
        ElseIf listKeysLayout.Contains("\\FZ_AdjustmentForm") Then
            pandaMode = ApplicationPanDAMode.FZ
        Else
            pandaMode = ApplicationPanDAMode.UNKNOWN
        End If

        ' One array holds both sections: layout rows first, then operation rows. With 3 layouts
        ' and 5 operations it has 8 slots, and the operations sit at 3 to 7. With both counts zero
        ' the array is empty.
        ReDim listAccessControls(0 To AuthorizeCount(0) + AuthorizeCount(1) - 1)

        For i As Integer = 0 To AuthorizeCount(0) - 1
            Dim pos As Integer = i
            Dim itemKeyValue As String = CStr(listKeysLayout(i))
            listAccessControls(pos) = New AccessControlBox(itemKeyValue, 0)
            listAccessControls(pos).Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
            ' Rows are stacked 24 pixels apart at the panel's width. The anchor then stretches
            ' them with the panel.
            listAccessControls(pos).Bounds = New Rectangle(0, 24 * pos, pnlLayoutList.Width, listAccessControls(pos).Height)

            ' For a key like "\\Layout2", the text after the prefix is "2". The caption gets the
            ' configured Layout2_Title appended in parentheses when that title is set. A key with
            ' a non-numeric suffix, or one without the prefix, gets only its plain text.
            If itemKeyValue.Contains("\\Layout") Then
                Dim layoutText As String = itemKeyValue.Substring("\\Layout".Length)
                Dim layoutNo As Int32
                If Int32.TryParse(layoutText, layoutNo) Then
                    Dim layoutTitle As String = ""
                    GetSystemData("PanDA", "Layout" + layoutNo.ToString + "_Title", layoutTitle)

                    If layoutTitle = "" Then
                        listAccessControls(pos).Text = GetText(itemKeyValue)
                    Else
                        listAccessControls(pos).Text = GetText(itemKeyValue) + "(" + GetLanguageString(layoutTitle) + ")"
                    End If
                Else
                    listAccessControls(pos).Text = GetText(itemKeyValue)
                End If
            Else
                listAccessControls(pos).Text = GetText(itemKeyValue)
            End If

            pnlLayoutList.Controls.Add(listAccessControls(pos))
        Next

        For i As Integer = 0 To AuthorizeCount(1) - 1
            Dim pos As Integer = i + AuthorizeCount(0)
            Dim itemKeyValue As String = CStr(listKeysAccessControl(i))
            listAccessControls(pos) = New AccessControlBox(itemKeyValue, 0)
            listAccessControls(pos).Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
            ' The vertical position uses i rather than pos, so the operation rows start at the top
            ' of their own panel even though they are stored after the layout rows.
            listAccessControls(pos).Bounds = New Rectangle(0, 24 * i, pnlAccessControlList.Width, listAccessControls(pos).Height)
            listAccessControls(pos).Text = GetText(itemKeyValue)
            pnlAccessControlList.Controls.Add(listAccessControls(pos))
        Next

        ' Both the load and save file pickers start at the application root folder.
        fldLoadFileName.RootFolder = GetFolderPath(FOLDERNAME.Root)
        fldSaveFileName.RootFolder = GetFolderPath(FOLDERNAME.Root)

        pnlLayoutList.AutoScroll = True
        pnlAccessControlList.AutoScroll = True
        Me.ResumeLayout(False)
    End Sub

    ''' <summary>
    ''' Builds paths from the root returned by GetFzPath, appending "RAMDisk\" or "USBDisk\" for
    ''' those folders. Any other value yields an empty string.
    ''' </summary>
    Public Shared Function GetFolderPath(ByVal name As FOLDERNAME) As String
        Dim rootPath As String = GetFzPath(FzPathKind.Root)
        Select Case name
            Case FOLDERNAME.Root
                Return rootPath
            Case FOLDERNAME.RAMDisk
                Return rootPath & "RAMDisk\"
            Case FOLDERNAME.USBDisk
                Return rootPath & "USBDisk\"
            Case Else
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' Sorts by the clicked column in the opposite direction to its stored flag. Clicking the same
    ''' column twice therefore flips the order.
    ''' </summary>
    Private Sub lvUserAccount_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs)
        Dim column As ColHeader = CType(lvUserAccount.Columns(e.Column), ColHeader)
        RefreshUserList(e.Column, Not column.ascending)
    End Sub

    ''' <summary>
    ''' Order matters only for display. The first two steps each close the form when the login check
    ''' fails.
    ''' </summary>
    Private Sub RefreshSecurityData()
        ' ユーザー一覧の更新
        RefreshUserList()
        ' アクセス権設定一覧の更新
        RefreshAccessControl()
        ' その他の設定項目の更新
        RefreshEtcSetting()

    End Sub

    ''' <summary>
    ''' Builds a bitmask with bit n set when btnUGn is white, which means selected. A Boolean True
    ''' is -1 in VB, so negating it gives 1. For example, UG0 and UG3 selected give 1 Or 8 = 9.
    ''' </summary>
    Private ReadOnly Property PreviewGroup As Int16
        Get
            Return _
                CType(1 * CType(-(btnUG0.ForeColor = Color.White), Int16) _
                    Or 2 * CType(-(btnUG1.ForeColor = Color.White), Int16) _
                    Or 4 * CType(-(btnUG2.ForeColor = Color.White), Int16) _
                    Or 8 * CType(-(btnUG3.ForeColor = Color.White), Int16) _
                    Or 16 * CType(-(btnUG4.ForeColor = Color.White), Int16) _
                    Or 32 * CType(-(btnUG5.ForeColor = Color.White), Int16) _
                    Or 64 * CType(-(btnUG6.ForeColor = Color.White), Int16) _
                    Or 128 * CType(-(btnUG7.ForeColor = Color.White), Int16), Int16)
        End Get
    End Property

    ''' <summary>
    ''' Repeats the last sort so that group toggles and dialogs do not reset the column order.
    ''' </summary>
    Private Sub RefreshUserList()
        RefreshUserList(beforeColumn, beforeAscending)
    End Sub

    ''' <summary>
    ''' Stores the requested column and direction for later refreshes, then rebuilds the list view
    ''' between BeginUpdate and EndUpdate.
    ''' </summary>
    Private Sub RefreshUserList(ByVal column As Integer, ByVal ascending As Boolean)

        If (Not LoginCheck()) Then
            Me.Close()
            Return
        End If

        beforeColumn = column
        beforeAscending = ascending

        Dim col As ColHeader = CType(lvUserAccount.Columns(column), ColHeader)
        col.ascending = ascending
        lvUserAccount.BeginUpdate()

        Dim ret As Integer
        Dim userList() As String = New String() {}
        ret = GetUserAccountList(loginUserName, loginPassword, userList)

        Dim sortedArray As New ArrayList()
        Dim i As Integer
        For Each user As String In userList
            ' Each entry has the form name=group,password. The lazy groups split at the first "="
            ' and the next ",". For example, "op=2,abc" gives "op", "2" and "abc".
            Dim m As Match = Regex.Match(user, "^(?<UserName>.*?)=(?<UserGroupNo>.*?),(?<Password>.*?)$", RegexOptions.Singleline Or RegexOptions.IgnoreCase)

            ' The second column shows the group as "UG" plus its number, for example "UG2". The
            ' parsed UserInfo goes into Tag for the edit and delete handlers.
            Dim item As New ListViewItem(New String() {m.Groups("UserName").Value, "UG" & m.Groups("UserGroupNo").Value})

            Dim info As UserInfo

            info.UserName = m.Groups("UserName").Value
            ' CInt raises an exception if the group part is not numeric.
            info.UserGroupNo = CInt(m.Groups("UserGroupNo").Value)
            info.Password = m.Groups("Password").Value

            item.Tag = info

            sortedArray.Add(New SortWrapper(item, column))

        Next

        ' The comparer uses the column's ascending flag, which was set just above.
        sortedArray.Sort(0, sortedArray.Count, New SortWrapper.SortComparer(col.ascending))


        lvUserAccount.Items.Clear()
        Dim sortedItem As ListViewItem
        For i = 0 To sortedArray.Count - 1

            sortedItem = CType(sortedArray(i), SortWrapper).sortItem

            With CType(sortedItem.Tag, UserInfo)
                ' A user is shown only when its group bit is in PreviewGroup. With a mask of 9,
                ' group 3 gives 8 and is shown, while group 1 gives 2 and is skipped. With no
                ' group selected, the list is empty.
                If (PreviewGroup And 2 ^ .UserGroupNo) = 0 Then
                    Continue For
                End If
            End With
            lvUserAccount.Items.Add(sortedItem)
        Next
        lvUserAccount.EndUpdate()

    End Sub

    ''' <summary>
    ''' Reads the function-to-group table and passes it to every row built by InitAccessControl, so
    ''' each row can show its own setting.
    ''' </summary>
    Private Sub RefreshAccessControl()

        If (Not LoginCheck()) Then
            Me.Close()
            Return
        End If

        Dim acList() As String = New String() {}

        Dim ret As Integer = GetAccessControlList(loginUserName, loginPassword, acList)

        Dim acListCount As Integer

        ' 操作可能な機能一覧
        Dim usersData As New Hashtable()
        For Each user As String In acList
            ' Each entry is function=groupvalue. A non-numeric value is stored as 0. Hashtable.Add
            ' throws if a function name appears twice.
            Dim m As Match = Regex.Match(user, "^(?<FunctionName>.*?)=(?<UserGroupNo>.*?)$", RegexOptions.Singleline Or RegexOptions.IgnoreCase)
            Dim key As String = m.Groups("FunctionName").Value
            Dim value As Integer = If(IsNumeric(m.Groups("UserGroupNo").Value), CInt(m.Groups("UserGroupNo").Value), 0)
            usersData.Add(key, value)
        Next

        acListCount = listAccessControls.Length
        For i As Integer = 0 To acListCount - 1
            Dim pos As Integer = i
            listAccessControls(pos).RefreshValue(usersData)
        Next


    End Sub

    Private Sub RefreshEtcSetting()

        ' 非操作ログアウト時間
        Dim seconds As Integer = GetSecurityDataInt("userLoginTimeout", 10)
        vscNonOperationTime.Value = seconds

    End Sub

    ''' <summary>
    ''' STAThread is required for the Windows Forms message loop started by Application.Run.
    ''' </summary>
    <STAThread()> _
    Shared Function Main(ByVal CmdArgs() As String) As Integer

        ' In nonstop multiline mode the form is never created. The message uses handle-based text
        ' data, which is closed after the dialog, and the function still returns 0.
        If (IsNonstopMultiLine()) Then
            Dim TextHandle As IntPtr = OpenTextData("FZ-Security", 0)
            MessageDialog.Show(GetText(TextHandle, "NonstopSecuritySettingError"), GetText(TextHandle, "Title"))
            CloseTextData(TextHandle)
            Return 0
        End If

        ' The Using block disposes the form once the message loop ends.
        Using mainForm As New SecuritySettingForm2
            Application.Run(mainForm)
        End Using
        Return 0
    End Function


    ''' <summary>
    ''' The control box is hidden in both branches. Only the border style differs between Windows CE
    ''' and desktop.
    ''' </summary>
    Private Sub LoadProc(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            If Environment.OSVersion.Platform = PlatformID.WinCE Then
                ' PocketPCのときの設定
                Me.FormBorderStyle = FormBorderStyle.None
                Me.ControlBox = False
            Else
                ' デスクトップPCのときの設定
                Me.FormBorderStyle = FormBorderStyle.FixedSingle
                Me.ControlBox = False
            End If

            OpenTextData("FZ-Security")
            SetupLabel()

            ' The compliance tab's Tag is left empty for Part11 applications and set to "HIDDEN"
            ' otherwise, before the tab switcher is linked to TabControl1.
            If (IsPart11Application()) Then
                ' Part11アプリケーションである場合、コンプライアンスモードの設定が出来る
                TabComplianceMode.Tag = ""
            Else
                ' ComplianceモードはFDAモード及び、PaperLess3に対して動作する
                TabComplianceMode.Tag = "HIDDEN"
            End If

            TabSwitchButtons1.TabControl = TabControl1

            tmComfirmDlg.Enabled = True

        Catch ex As OutOfMemoryException
            Try
                ExceptionOutOfMemory(ex, True)
                Me.Close()
            Catch ex2 As Exception
            End Try
        End Try

    End Sub

    ''' <summary>
    ''' Part11用のアプリケーションであるかを取得する
    ''' </summary>
    Private Function IsPart11Application() As Boolean
        Dim part11 As String = ""

        If (GetSystemData("Security", "part11Application", part11) = 0) Then
            If (part11 <> "0") Then
                Return True
            End If
        End If

        Return False
    End Function 'IsPart11Application

    ''' <summary>
    ''' FZ-40シリーズのマルチライン動作モードである場合は動作を行わない
    ''' </summary>
    Private Shared Function IsNonstopMultiLine() As Boolean
        Dim mode As OperatingMode = GetOperatingMode()
        Dim coreRANo As Integer = GetCoreRANo()
        Dim isSuccess As Boolean


        If (coreRANo <> 0 AndAlso mode = OperatingMode.Multiline) Then
            Return True
        End If

        Return isSuccess
    End Function


    ''' <summary>
    ''' An Abort result from the dialog closes this form. Any other result, including cancel,
    ''' refreshes the list.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddUser.Click
        Using dlg As New UserSettingForm
            dlg.Text = GetText("CaptionAddUser")
            dlg.lblUserNameText.Visible = False

            If dlg.ShowDialog() = Windows.Forms.DialogResult.Abort Then
                Me.Close()
                Return
            End If

            RefreshUserList()
        End Using
    End Sub

    ''' <summary>
    ''' Uses the first selected row. The user's own account opens in PASSWORD mode and any other
    ''' account opens in SETTING mode, with the stored name, group and password passed in.
    ''' </summary>
    Private Sub btnChangeUserSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeUserSetting.Click

        If (lvUserAccount.SelectedIndices.Count = 0) Then
            MessageDialog.Show(GetText("UserSelectionWarning"), GetText("CaptionChangeGroup"))
            Return
        End If

        Dim info As UserInfo = CType(lvUserAccount.Items(lvUserAccount.SelectedIndices(0)).Tag, UserInfo)

        Dim modifyType As UserSettingForm.MODIFY_TYPE
        modifyType = UserSettingForm.MODIFY_TYPE.SETTING
        If (info.UserName = loginUserName) Then
            modifyType = UserSettingForm.MODIFY_TYPE.PASSWORD
        End If

        Using dlg As New UserSettingForm(modifyType, info.UserName, info.UserGroupNo, info.Password)
            dlg.Text = GetText("CaptionUserSetting")
            dlg.skbUserNameText.Visible = False

            If dlg.ShowDialog() = Windows.Forms.DialogResult.Abort Then
                Me.Close()
                Return
            End If
            RefreshUserList()
        End Using

    End Sub

    ''' <summary>
    ''' Checks the login, the selection and a Yes/No confirmation in that order. The message format
    ''' receives the user name as {0} and a line break as {1}. The list is refreshed whatever
    ''' DeleteUserAccount returns.
    ''' </summary>
    Private Sub btnDeleteUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteUser.Click

        If (Not LoginCheck()) Then
            Me.Close()
            Return
        End If

        If lvUserAccount.SelectedIndices.Count = 0 Then
            MessageDialog.Show(GetText("UserSelectionWarning"), GetText("CaptionChangeDeleteUser"))
            Return
        End If

        Dim info As UserInfo = CType(lvUserAccount.Items(lvUserAccount.SelectedIndices(0)).Tag, UserInfo)

        Dim ret As Integer
        Dim msg As String = String.Format(GetText("DeleteConfirm"), info.UserName, vbCrLf)
        Dim dr As DialogResult = MessageDialog.Show(msg, GetText("CaptionChangeDeleteUser"), MessageBoxButtons.YesNo)
        If dr = Windows.Forms.DialogResult.No Then
            Return
        End If

        ret = DeleteUserAccount(loginUserName, loginPassword, info.UserName)

        RefreshUserList()
    End Sub

    ''' <summary>
    ''' All eight group buttons share this handler. Black turns white with image 0 (selected), and
    ''' white turns black with image 1. The colour is what PreviewGroup reads when the list is
    ''' refreshed.
    ''' </summary>
    Private Sub btnUG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUG0.Click, btnUG7.Click, btnUG6.Click, btnUG5.Click, btnUG4.Click, btnUG3.Click, btnUG2.Click, btnUG1.Click
        Dim btn As ImageButton = CType(sender, ImageButton)
        If btn.ForeColor = Color.Black Then
            btn.ImageEnabledOFF = lstButtonImage.Images(0)
            btn.ForeColor = Color.White
        Else
            btn.ImageEnabledOFF = lstButtonImage.Images(1)
            btn.ForeColor = Color.Black
        End If

        ' ユーザー一覧の更新
        RefreshUserList()
    End Sub

End Class
