' A dialog that replaces the default scene files kept for the core RA with .fzf files from a
' folder the user picks. On first activation it refuses remote operation. It then saves the
' current macro to a temporary file and looks for the scene-initialize marker, which sets
' _isInitial. When the marker is present, btnOK_Click copies every .fzf file in the folder into a
' default-scene directory. When it is absent, btnOK_Click copies only Default.fzf into the core RA
' path. Either way the click validates the source, asks for confirmation, clears the old target
' file or files, then copies.
Imports FZ_FormBase
Imports FZ_FormBase.FZ_FormBase
Imports FZ_CustomControl
Imports FZ_PanDAForm
Imports FZ_PanDASupport
Imports FZ_PanDASupport.FZ_SharedClass

Public Class MasterScnUpdate

    Public Sub New()
        InitializeComponent()
    End Sub

#Region " 変数定数宣言 "
    ''' <summary>
    ''' Activated fires every time the form regains focus, so this flag keeps the startup checks to
    ''' the first activation.
    ''' </summary>
    Private _isStartup As Boolean = True
    ''' <summary>
    ''' Stays True while the saved macro contains the scene-initialize marker. btnOK_Click reads it
    ''' to choose between the full-folder copy and the single Default file copy.
    ''' </summary>
    Private _isInitial As Boolean = True

#End Region

#Region " フォームパブリックイベント処理部 "

#Region " Main() "
    ''' <summary>
    ''' メイン処理（起動時）
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    <STAThread()> _
    Public Shared Sub Main()
        Application.Run(New MasterScnUpdate)
    End Sub
#End Region

#Region " MasterScnUpdate_Activated() "
    ''' <summary>
    ''' フォームアクティブ処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' </remarks>
    Private Sub MasterScnUpdate_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        If _isStartup Then
            _isStartup = False

            ' A result of 1 means remote operation; the application exits before any macro is
            ' saved or read.
            If IsRemoteOperation() = 1 Then
                MessageDialog.Show(GetText("ErrorRemote"), GetText("ErrorTitle"))
                Application.Exit()
                Exit Sub
            End If

            ' Runs on activation, before the user can press OK, so _isInitial is settled by the
            ' time btnOK_Click reads it.
            CheckMacro()
        End If
    End Sub
#End Region

#Region " MasterScnUpdate_Load() "
    ''' <summary>
    ''' フォームの初期設定
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MasterScnUpdate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
        ' Loads the text table first, because every later GetText call in the form depends on it.
        Me.SetMessageText()
        Me.InitControl()
    End Sub
#End Region

#Region " btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) "
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
#End Region

#Region " btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) "
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim caption As String = ""
        Dim message As String = ""

        ' Rejects an empty path as well as a folder that does not exist.
        If CheckFolderPath(dlgLoadingFolder.FolderName) = False Then
            caption = Me.GetText("ErrorTitle")
            message = Me.GetText("ErrorMsg6")
            Call ShowMsg(caption, message, ConfirmForm.BUTTON_TYPE.OK, False)
            Exit Sub
        End If

        ' Starts as an empty array so the single-file branch can grow it with ReDim Preserve.
        Dim fzType() As String = {}

        If _isInitial Then
            ' Matches every file in the chosen folder that ends with the fzf extension; subfolders
            ' are not searched.
            fzType = IO.Directory.GetFiles(dlgLoadingFolder.FolderName, "*" & GetFileExtension(FILE_EXT.fzf))

            ' ファイル存在チェック
            If fzType.Length = 0 Then
                caption = Me.GetText("ErrorTitle")
                message = Me.GetText("ErrorMsg4") & vbNewLine & Me.GetText("ErrorMsg5")
                Call ShowMsg(caption, message, ConfirmForm.BUTTON_TYPE.OK, False)
                Exit Sub
            End If
        Else
            ' The folder and the fixed Default name are joined through SetTerminateBackslash, so a
            ' folder given without a trailing separator still forms a valid file path.
            Dim defaultfilePath As String = SetTerminateBackslash(dlgLoadingFolder.FolderName) & DEFAULT_FILENAME & GetFileExtension(FILE_EXT.fzf)

            ' ファイル存在チェック
            If IsExistFile(defaultfilePath) = 0 Then
                caption = Me.GetText("ErrorTitle")
                message = """" & defaultfilePath & """" & Me.GetText("ErrorMsg7") & vbNewLine & Me.GetText("ErrorMsg5")
                Call ShowMsg(caption, message, ConfirmForm.BUTTON_TYPE.OK, False)
                Exit Sub
            End If


            ' Makes a one-element array so the copy loop below handles both modes the same way.
            ReDim Preserve fzType(0)
            fzType(0) = defaultfilePath

        End If


        ' マスタシーン更新警告ダイアログ表示
        caption = Me.GetText("WarnTitle")
        message = Me.GetText("WarnMsg1") & vbNewLine & Me.GetText("WarnMsg2")
        ' Only a Cancel result aborts; any other answer goes on to overwrite the target.
        If ShowMsg(caption, message, ConfirmForm.BUTTON_TYPE.YesNo, False) = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        Dim defaultPath As String
        Dim defaultSceneDir As String

        defaultPath = ""
        defaultSceneDir = ""

        If _isInitial Then
            ' A 0 return means the identifier was read; an empty directory value also falls back
            ' to the derived path.
            If GetSystemData(SYSDATA_IDENT, DIR_IDENT, defaultPath) = 0 AndAlso defaultPath <> "" Then
                defaultSceneDir = SetTerminateBackslash(defaultPath)
            Else
                ' Fallback directory is the parent of the VP path plus DefaultData plus the core
                ' RA number. For example, "C:\FZ\VP\" with RA 0 gives "C:\FZ\DefaultData0\".
                defaultSceneDir = SetTerminateBackslash(GetRFZPath(GetFzPath(FzPathKind.VP_PATH)) + DEFAULT_PATH + GetCoreRANo.ToString)
            End If
        Else
            defaultSceneDir = GetCoreRAPath()
        End If

        '-------------------------------------------------
        ' ファイル存在/書き込み可能チェック
        '-------------------------------------------------
        If IsExistDirectory(defaultSceneDir) = 0 Then
            ' フォルダ作成（エラーは絶対に無視）
            '  論理：同名ファイル存在だが作成自体はエラーにならない
            '  物理：フォルダ削除されててもエラーにならない
            '　　　　　……既存と同名のファイルがないかどうかだけ見てる
            CreateDirectory(defaultSceneDir)

        Else
            Try
                If _isInitial Then
                    ' Initial mode empties the whole directory, so scenes missing from the new
                    ' folder do not survive the update.
                    Dim files() As String = IO.Directory.GetFiles(defaultSceneDir)
                    For Each item As String In files
                        Dim fileinfo As New IO.FileInfo(item)
                        ' Attributes are reset to Normal so read-only files can still be removed.
                        fileinfo.Attributes = IO.FileAttributes.Normal
                        ' A nonzero RemoveFile result is turned into an exception, so all delete
                        ' failures share the ErrorMsg2 path below.
                        If RemoveFile(item) <> 0 Then
                            Throw New Exception
                        End If
                        fileinfo.Delete()
                    Next
                Else
                    Dim defaultFileName As String = defaultSceneDir & DEFAULT_FILENAME & GetFileExtension(FILE_EXT.fzf)
                    ' A nonzero IsExistFile result means the file is present; a missing Default
                    ' file needs no deletion.
                    If IsExistFile(defaultFileName) <> 0 Then
                        Dim fileinfo As New IO.FileInfo(defaultFileName)
                        fileinfo.Attributes = IO.FileAttributes.Normal
                        If RemoveFile(defaultFileName) <> 0 Then
                            Throw New Exception
                        End If
                        fileinfo.Delete()
                    End If

                End If

            Catch ex As Exception
                ' エラーだったら警告ダイアログ表示
                caption = Me.GetText("ErrorTitle")
                message = Me.GetText("ErrorMsg2")
                Call ShowMsg(caption, message, ConfirmForm.BUTTON_TYPE.OK, False)
                Exit Sub
            End Try

        End If

        ' ファイルコピー
        Try
            ' Each file keeps its own name in the target. A nonzero CopyFile result stops the
            ' loop, and files copied before it stay in place.
            For Each fzFile As String In fzType
                If CopyFile(fzFile, defaultSceneDir & IO.Path.GetFileName(fzFile)) <> 0 Then
                    Throw New Exception
                End If
            Next

        Catch ex As Exception
            ' エラーだったら警告ダイアログ表示
            caption = Me.GetText("ErrorTitle")
            message = Me.GetText("ErrorMsg3")
            Call ShowMsg(caption, message, ConfirmForm.BUTTON_TYPE.OK, False)
            Exit Sub
        End Try

        ' マスタシーン更新正常終了警告ダイアログ表示
        caption = Me.GetText("WarnTitle")
        message = Me.GetText("WarnMsg3") & vbNewLine & Me.GetText("WarnMsg4")
        Call ShowMsg(caption, message, ConfirmForm.BUTTON_TYPE.OK, False)

        ' The form closes only after a fully successful copy; every error path above leaves it
        ' open for another attempt.
        Me.Close()
    End Sub
#End Region

#End Region

#Region " 関数定義部 "
#Region " 多言語 "
    ''' <summary>
    ''' テキストデータ設定処理
    ''' </summary>
    ''' <remarks>
    ''' テキストデータの取得を行う
    ''' </remarks>
    Private Sub SetMessageText()
        Me.OpenTextData("MasterScnUpdate")

        Me.Text = Me.GetText("Title")
        Me.pnlSetDataDir.TitleText = Me.GetText("DataDir")
        Me.lblDataPath.Text = Me.GetText("DataPath")
        Me.btnCancel.Text = Me.GetText("MenuCancel")
        Me.btnOK.Text = Me.GetText("MenuOK")
    End Sub
#End Region

#Region " 初期処理 "
    ''' <summary>
    ''' InitControl
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitControl()
        ' Limits the folder picker to the RFZ folder tree.
        dlgLoadingFolder.RootFolder = GetFolderPath(FOLDERNAME.RFZ)
    End Sub
#End Region

#Region " フォルダの存在をチェック "
    Private Function CheckFolderPath(ByVal folderPath As String) As Boolean
        CheckFolderPath = Nothing
        If folderPath = "" Then
            Return False

        End If

        ' The IsExistDirectory result is used as a Boolean, so any nonzero value counts as
        ' existing.
        If IsExistDirectory(folderPath) Then
            Return True

        Else
            Return False

        End If
    End Function
#End Region

#Region " マスタシーン更新"
    ''' <summary>
    ''' マスタシーン更新の種類を判断する
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub CheckMacro()

        ' The temporary macro dump is written into the core RA path and deleted at the end of this
        ' method.
        Dim macroPath As String = GetCoreRAPath() & "MacroCodeCheck.mcr"
        ' Upper-cased to "*SCENEINITIALIZE"; IndexOf is case-sensitive, so only that exact casing
        ' in the saved macro counts as a match.
        Dim MacroCodeCheck As String = MACRO_CHECK.ToUpper
        ' Asks the Macro_IO system data to save the current macro to macroPath, which is then read
        ' back as text.
        SetSystemData("Macro_IO", "save", macroPath)

        Dim macroCodeStreamReader As New IO.StreamReader(macroPath)
        Dim macroCodeList As String = macroCodeStreamReader.ReadToEnd

        ' A missing marker switches to single Default file mode; a found marker leaves the initial
        ' True value.
        If macroCodeList.IndexOf(MacroCodeCheck) = -1 Then
            _isInitial = False
        End If
        macroCodeStreamReader.Close()

        ' The reader is closed first, so the file is no longer held open when it is deleted.
        If System.IO.File.Exists(macroPath) Then
            System.IO.File.Delete(macroPath)
        End If
    End Sub
#End Region

#Region " RFZのパスを返す "
    ''' <summary>
    ''' RFZのパスを返す
    ''' </summary>
    ''' 
    Private Function GetRFZPath(ByVal aimpath As String)
        Try

            ' Removes one trailing backslash, then cuts after the last remaining one to return the
            ' parent folder. For example, "C:\FZ\VP\" becomes "C:\FZ\VP" and then "C:\FZ\". A path
            ' with no backslash yields "".
            Dim len As Integer = aimpath.Length
            If aimpath.Chars(len - 1) = "\" Then
                aimpath = aimpath.Substring(0, len - 1)
            End If

            '戻り値のパス作成
            Return aimpath.Substring(0, aimpath.LastIndexOf("\") + 1)

        Catch ex As Exception
            ' Reached for an empty input, where Chars(-1) throws; the input is returned unchanged.
            Return aimpath

        End Try
    End Function
#End Region

#Region " アクセス権をチェックする"
    ''' <summary>機能のアクセス権をチェックする</summary>
    ''' <param name="functionName">機能名</param>
    ''' <returns>アクセス許可
    ''' <para>True=許可 / False=不許可</para>
    ''' </returns>
    ''' <remarks>アクセス不可の際はログインダイアログを表示します
    ''' </remarks>
    Private Function CheckAccessFunction(ByVal functionName As String) As Boolean
        CheckAccessFunction = Nothing
        ' A 0 result means access is denied; the login dialog then gets a chance to grant it, and
        ' only Cancel yields False.
        If CheckAccessControl(functionName) = 0 Then
            If LoginDialog.Show(functionName) = Windows.Forms.DialogResult.Cancel Then
                Return False

            End If
        End If

        Return True
    End Function
#End Region


#End Region

End Class
