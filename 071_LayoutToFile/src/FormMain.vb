' Exports screen layout settings to a tab-separated UTF-16 CSV file on the download tab, and
' imports such a file back into system data on the upload tab. The OK handler picks the branch
' from the selected tab, runs the matching pre-check and then the execute step, and closes the
' form only when both succeed. An upload reads the chosen file twice. The first pass checks that
' every line can be split and notes whether any key contains "_Type". Only after that are all
' layout slots cleared, defaults seeded if needed, and every key written back, followed by an
' option event. Load fills in the dialog roots and default names that the layout-selection handler
' reuses.
Imports System.IO

Imports FZ_FormBase.FZ_FormBase
Imports FZ_PanDAForm.FZ_PanDAForm
Imports FZ_CustomControl

Partial Public Class FormMain

    ''' <summary>
    ''' Default folder taken in Load and prepended directly to the default file name. Because
    ''' Path.Combine is not used, any separator between folder and name must already be part of the
    ''' returned path.
    ''' </summary>
    Private _folderName As String = ""

    'タブコントロールの切り替え
    Private Const TAB_INDEX_DOWNLOAD As Integer = 0
    Private Const TAB_INDEX_UPLOAD As Integer = 1

    ''' <summary>
    ''' Read from global data in Load, and set to 0 when the stored value is missing or not an
    ''' integer.
    ''' </summary>
    Private LayoutNo As Integer = 0
    ''' <summary>
    ''' Base name of the export file. The download dialog starts at _folderName &amp;
    ''' "FZ-Layout.csv".
    ''' </summary>
    Private DefFileName As String = "FZ-Layout"
    ''' <summary>
    ''' Makes the remote-operation check in FormMain_Activated run for the first activation only.
    ''' </summary>
    Private _isStartup As Boolean = True

#Region "コンストラクタ"
    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化を追加します。
    End Sub
#End Region

    ''' <summary>
    ''' Windows Forms and its dialogs need a single-threaded apartment on the UI thread.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        Application.Run(New FormMain())
    End Sub

#Region "フォームロード"
    Private Sub FormMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any failure during setup reloads the text set and shows the memory error message. The
        ' form still opens.
        Try
            '// フォームを固定化
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Me.ControlBox = False

            'ローカル保持データに設定されているレイアウト番号を読み込み
            Dim data As String = ""
            ' Integer.Parse throws on empty or non-numeric data. This inner catch handles that, so
            ' the outer error message is not shown for it.
            Try
                Call GetGlobalData("LayoutNoLocal_IoCommand", data)
                LayoutNo = Integer.Parse(data)
            Catch ex As Exception
                LayoutNo = 0
            End Try

            '// コントロールの各データセット
            Call SetupMenuLabel()

            '// タブ
            btnTabSwitch.TabControl = TabControl1

            '// ファイル
            dlgDLSettingFile.RootFolder = FZ_SharedClass.GetFolderPath(FZ_SharedClass.FOLDERNAME.Root)
            dlgULSettingFile.RootFolder = FZ_SharedClass.GetFolderPath(FZ_SharedClass.FOLDERNAME.Root)

            _folderName = FZ_SharedClass.GetDefaultPath()

            ' The download dialog gets a complete default file name. The upload dialog gets only
            ' the folder, so a file must still be picked before an upload passes PreExecuteUpload.
            dlgDLSettingFile.FileName = _folderName & String.Format("{0}.csv", DefFileName)
            dlgULSettingFile.FileName = _folderName

        Catch ex As Exception
            'エラーログ
            Call OpenTextData("LayoutToFile")

            Dim msgTitle As String = GetText("ErrorTitle")              'エラー
            Dim msg As String = ""
            msg = GetText("ErrorMemory1") & vbCrLf
            msg &= GetText("ErrorMemory2")
            FZ_SharedClass.ShowMsg(msgTitle, msg, ConfirmForm.BUTTON_TYPE.OK, False)
        End Try
    End Sub
#End Region

#Region "フォームアクティベート"
    Private Sub FormMain_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated

        If _isStartup Then

            ' The flag is cleared before the check, so later activations (for example after a
            ' message box closes) do not repeat it.
            _isStartup = False
            ' When IsRemoteOperation returns 1, the user is told and the application exits before
            ' any export or import can run.
            If IsRemoteOperation() = 1 Then
                ''注意
                FZ_CustomControl.MessageDialog.Show(GetText("ErrorRemote"), GetText("ErrorTitle"))
                Application.Exit()
                Return
            End If

        End If

    End Sub
#End Region

#Region "OKボタン"
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Set to True whenever a pre-check or the execute step fails, which keeps the form open
        ' for another try. The form closes only while it stays False.
        Dim isSuccess As Boolean = False

        Try
            ' Any other SelectedIndex matches no case, leaves the flag False, and closes the form
            ' without doing anything.
            Select Case TabControl1.SelectedIndex
                Case TAB_INDEX_DOWNLOAD
                    'ダウンロード実行前チェック
                    If PreExecuteDownload() = True Then
                        ' Only a failed execute step shows this message here. A failed pre-check
                        ' has already shown its own.
                        If ExecuteDownload() = False Then
                            'ダウンロードに失敗
                            Call FZ_SharedClass.ShowMsg(GetText("Title"), _
                                GetText("ErrorFailedExec"), ConfirmForm.BUTTON_TYPE.OK, False)
                            isSuccess = True
                        End If
                    Else
                        'ダウンロード実行前チェックがNG
                        isSuccess = True
                    End If
                Case TAB_INDEX_UPLOAD
                    'アップロード実行前チェック
                    If PreExecuteUpload() = True Then
                        If ExecuteUpload() = False Then
                            'アップロードに失敗
                            Call FZ_SharedClass.ShowMsg(GetText("Title"), _
                                GetText("ErrorFailedExec"), ConfirmForm.BUTTON_TYPE.OK, False)
                            isSuccess = True
                        End If
                    Else
                        'アップロード実行前チェックがNG
                        isSuccess = True
                    End If
            End Select
            If isSuccess = False Then
                Me.Close()
            End If

        Catch ex As Exception
            'エラーログ
            Call OpenTextData("LayoutToFile")

            Dim msgTitle As String = GetText("ErrorTitle")              'エラー
            Dim msg As String = ""
            msg = GetText("ErrorMemory1") & vbCrLf
            msg &= GetText("ErrorMemory2")
            FZ_SharedClass.ShowMsg(msgTitle, msg, ConfirmForm.BUTTON_TYPE.OK, False)
        End Try
    End Sub
#End Region

#Region "Cancelボタン"
    ''' <summary>
    ''' Closes without writing or reading any file.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
#End Region

#Region "コントロール_ValueChanged"
    ''' <summary>
    ''' Both file dialogs share this handler, which forces the extension to .csv. For example,
    ''' C:\work\layout.txt becomes C:\work\layout.csv, and C:\work\layout becomes
    ''' C:\work\layout.csv.
    ''' </summary>
    Private Sub dlgSettingFile_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dlgDLSettingFile.ValueChanged, dlgULSettingFile.ValueChanged
        Dim myDialog As FZ_CustomControl.FileDialog = CType(sender, FZ_CustomControl.FileDialog)

        If myDialog.FileName <> "" Then
            Dim myPath As String = ""
            myPath = Path.Combine(Path.GetDirectoryName(myDialog.FileName), Path.GetFileNameWithoutExtension(myDialog.FileName)) & "."
            myDialog.FileName = myPath & "csv"
        End If
    End Sub
#End Region

    ''' <summary>
    ''' On the download tab, resets the export name to the default, keeping the default folder only
    ''' if a name was already set. The upload tab is left unchanged.
    ''' </summary>
    Private Sub cmbLayout_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Select Case TabControl1.SelectedIndex
            Case TAB_INDEX_DOWNLOAD
                If dlgDLSettingFile.FileName <> "" Then
                    dlgDLSettingFile.FileName = _folderName & String.Format("{0}.csv", DefFileName)
                Else
                    dlgDLSettingFile.FileName = String.Format("{0}.csv", DefFileName)
                End If
        End Select
    End Sub

#Region "初期設定"
    ''' <summary>
    ''' OpenTextData must run first, because every GetText call below reads from the "LayoutToFile"
    ''' text set. Each filter string follows the "label|*.csv|label|*.*" pairing.
    ''' </summary>
    Friend Sub SetupMenuLabel()
        Call OpenTextData("LayoutToFile")
        Me.Text = GetText("Title")
        TabPage1.Text = GetText("DownloadTitle")
        TabPage2.Text = GetText("UploadTitle")

        pnlDLTarget.TitleText = GetText("Target")
        lblDLFileName.Text = GetText("FileName")

        dlgDLSettingFile.Filter = GetText("FileCSV") & "|*.csv|" & GetText("FileALL") & "|*.*"

        pnlULTarget.TitleText = GetText("Target")
        lblULFileName.Text = GetText("FileName")

        dlgULSettingFile.Filter = GetText("FileCSV") & "|*.csv|" & GetText("FileALL") & "|*.*"

        btnOK.Text = GetText("MenuOK")
        btnCancel.Text = GetText("MenuCancel")

    End Sub
#End Region

#Region "ダウンロード処理実行前チェック"
    ''' <summary>
    ''' Returns False when the user declines to overwrite or when the target folder is missing. True
    ''' means ExecuteDownload may write the file.
    ''' </summary>
    Private Function PreExecuteDownload() As Boolean
        Dim targetFile As FileInfo

        '設定ファイルが存在する場合は上書き確認
        If IsExistFile(dlgDLSettingFile.FileName) Then
            targetFile = New FileInfo(dlgDLSettingFile.FileName)
            Dim fileName As String = targetFile.Name

            Dim msgTitle As String = GetText("OverwriteTitle")                  '上書き確認
            Dim msgTextYN As String                                             '選択した設定ファイルは既に存在しています。上書き保存しますか？
            msgTextYN = """" & fileName & """" & GetText("OverwriteConfirm1") & vbCrLf
            msgTextYN &= GetText("OverwriteConfirm2")
            Dim rstYN As DialogResult = FZ_SharedClass.ShowMsg(msgTitle, msgTextYN, ConfirmForm.BUTTON_TYPE.YES_NO, False)
            If rstYN = DialogResult.No Then
                Return False
            End If
        End If

        'フォルダの存在確認
        Dim folderName As String = Path.GetDirectoryName(dlgDLSettingFile.FileName)
        If IsExistDirectory(folderName) = False Then
            Dim msgTitle As String = GetText("DownloadTitle")              'ダウンロード
            Dim msg As String = GetText("FolderNotExist1") & vbCrLf _
                    & GetText("ErrorConfirm")                           'フォルダが存在しません
            Dim msgRst As DialogResult = FZ_SharedClass.ShowMsg(msgTitle, msg, ConfirmForm.BUTTON_TYPE.OK, False)
            Return False
        End If

        Return True
    End Function
#End Region

#Region "ダウンロードデータ作成"
    ''' <summary>
    ''' Any exception while opening or writing is caught and turned into False. The Using block
    ''' closes the writer anyway, so a partly written file stays in place.
    ''' </summary>
    Private Function ExecuteDownload() As Boolean
        Dim isSuccess As Boolean = True

        Try
            '設定ファイルオープン
            Using sw As New StreamWriter(dlgDLSettingFile.FileName, False, System.Text.Encoding.GetEncoding("UTF-16"))
                Dim strTitle As String = ""
                Dim StrValue As String = ""
                Dim StrData As String = ""
                Dim StrDesc As String = ""

                '見出し行を出力
                strTitle = GetText("Header1")           'データ種別
                StrValue = GetText("Header2")           'タイトル（変更不可）
                StrData = GetText("Header3")            'データ（TAB区切り[ダブルクォーテーションは""とする]）
                StrDesc = GetText("Header4")            '説明（変更不可）
                ' The header row is unquoted and has four columns. Both upload passes skip it with
                ' their first ReadLine.
                sw.WriteLine("{0}" & vbTab & "{1}" & vbTab & "{2}" & vbTab & "{3}", strTitle, StrValue, StrData, StrDesc)

                'レイアウトファイル書き込み
                Dim layoutIdx As Integer
                ' Walks the same 128 slots that ExecuteUpload clears.
                For layoutIdx = 0 To 127
                    Dim myOperateSetting As New LayoutSetting(layoutIdx)
                    ' Slots whose Layout_State is not Enabled are skipped entirely, with an unset
                    ' state read as 0. Nothing is written for them.
                    If myOperateSetting.GetLayoutDataInt("Layout_State", 0) <> LayoutSetting.LayoutState.Enabled Then
                        Continue For
                    End If

                    'タイトル
                    strTitle = "Layout" & layoutIdx.ToString & "_Title"                  'key
                    StrValue = GetText("Layout") & layoutIdx.ToString & GetText("LayoutTitle")    'タイトル
                    GetSystemData("PanDA", strTitle, StrData)
                    ' Inner quotes are doubled so the value can be wrapped in quotes, and
                    ' ExecuteUpload undoes this. For example, a"b is written as "a""b".
                    StrData = StrData.Replace("""", """""")
                    StrDesc = GetText("LayoutTitleDesc")
                    ' Argument {0} is the tab, so the line reads
                    ' key<TAB>title<TAB>"data"<TAB>"desc". The key stays unquoted because the
                    ' upload passes take the first column as the key.
                    sw.WriteLine("{1}{0}{2}{0}""{3}""{0}""{4}""", vbTab, strTitle, StrValue, StrData, StrDesc)

                    'レイアウトウィンドウ設定
                    strTitle = "Layout" & layoutIdx.ToString & "_WindowSetting"                  'key
                    StrValue = GetText("Layout") & layoutIdx.ToString & GetText("LayoutWindowSetting")    'タイトル
                    GetSystemData("PanDA", strTitle, StrData)
                    StrData = StrData.Replace("""", """""")
                    StrDesc = GetText("LayoutWindowSettingDesc")
                    sw.WriteLine("{1}{0}{2}{0}""{3}""{0}""{4}""", vbTab, strTitle, StrValue, StrData, StrDesc)

                    'レイアウトウィンドウクライアント設定
                    strTitle = "Layout" & layoutIdx.ToString & "_ClientSetting"                  'key
                    StrValue = GetText("Layout") & layoutIdx.ToString & GetText("LayoutClientSetting")    'タイトル
                    GetSystemData("PanDA", strTitle, StrData)
                    StrData = StrData.Replace("""", """""")
                    StrDesc = GetText("LayoutClientSettingDesc")
                    sw.WriteLine("{1}{0}{2}{0}""{3}""{0}""{4}""", vbTab, strTitle, StrValue, StrData, StrDesc)

                    'オートメーション開始イベント ※なくてもよい
                    strTitle = "Layout" & layoutIdx.ToString & "_output"                  'key
                    StrValue = GetText("Layout") & layoutIdx.ToString & GetText("LayoutOutput")    'タイトル
                    GetSystemData("PanDA", strTitle, StrData)
                    StrData = StrData.Replace("""", """""")
                    StrDesc = GetText("LayoutOutputDesc")
                    ' Optional entries are written only when they have a value. Since the upload
                    ' clears every slot first, an entry left out of the file stays unset after
                    ' import.
                    If StrData <> "" Then
                        sw.WriteLine("{1}{0}{2}{0}""{3}""{0}""{4}""", vbTab, strTitle, StrValue, StrData, StrDesc)
                    End If

                    'オートメーション終了イベント ※なくてもよい
                    strTitle = "Layout" & layoutIdx.ToString & "_runout"                  'key
                    StrValue = GetText("Layout") & layoutIdx.ToString & GetText("LayoutRunout")    'タイトル
                    GetSystemData("PanDA", strTitle, StrData)
                    StrData = StrData.Replace("""", """""")
                    StrDesc = GetText("LayoutRunoutDesc")
                    If StrData <> "" Then
                        sw.WriteLine("{1}{0}{2}{0}""{3}""{0}""{4}""", vbTab, strTitle, StrValue, StrData, StrDesc)
                    End If

                    'レイアウト種別（通常MDI，ANABA50用，など）
                    strTitle = "Layout" & layoutIdx.ToString & "_Type"                  'key
                    StrValue = GetText("Layout") & layoutIdx.ToString & GetText("LayoutType")    'タイトル
                    GetSystemData("PanDA", strTitle, StrData)
                    StrData = StrData.Replace("""", """""")
                    StrDesc = GetText("LayoutTypeDesc")
                    ' On upload, the presence of any "_Type" key decides whether default layouts 0
                    ' to 8 are seeded.
                    If StrData <> "" Then
                        sw.WriteLine("{1}{0}{2}{0}""{3}""{0}""{4}""", vbTab, strTitle, StrValue, StrData, StrDesc)
                    End If

                    'レイアウトMDI
                    Dim MdiNo As Integer
                    For MdiNo = 0 To 99
                        strTitle = "LayoutSetting" & layoutIdx.ToString & "_" & MdiNo.ToString                  'key
                        StrValue = GetText("Layout") & layoutIdx.ToString & GetText("LayoutMDI") & MdiNo.ToString    'タイトル
                        GetSystemData("PanDA", strTitle, StrData)
                        StrData = StrData.Replace("""", """""")
                        StrDesc = GetText("LayoutMDIDesc") & MdiNo.ToString
                        sw.WriteLine("{1}{0}{2}{0}""{3}""{0}""{4}""", vbTab, strTitle, StrValue, StrData, StrDesc)
                        If StrData = "" Then
                            'LayoutSettingがなくなったらおしまい
                            Exit For
                        End If
                    Next
                Next

            End Using
        Catch ex As Exception
            isSuccess = False
        End Try

        Return isSuccess
    End Function
#End Region

#Region "アップロード処理実行前チェック"
    ''' <summary>
    ''' Runs three checks in order: a file name is present, its folder exists, and the file exists.
    ''' Each failure shows its own message.
    ''' </summary>
    Private Function PreExecuteUpload() As Boolean
        Dim fileName As String
        Dim targetFile As New FileInfo(dlgULSettingFile.FileName)

        '設定ファイルが選択されていない場合エラー
        fileName = targetFile.Name

        ' FileInfo.Name is empty when the path ends in a directory separator, as the folder-only
        ' name set in Load does.
        If fileName = "" Then
            Dim msgTitle As String = GetText("UploadTitle")                 'アップロード
            Dim msg As String = GetText("CSVFileNotSelect")                                            'CSVファイルが選択されていません
            Dim msgRst As DialogResult = FZ_SharedClass.ShowMsg(msgTitle, msg, ConfirmForm.BUTTON_TYPE.OK, False)
            Return False
        End If

        'フォルダの存在確認
        Dim folderName As String = Path.GetDirectoryName(dlgULSettingFile.FileName)
        If IsExistDirectory(folderName) = False Then
            Dim msgTitle As String = GetText("UploadTitle")                 'アップロード
            Dim msg As String = GetText("FolderNotExist1") & vbCrLf _
                    & GetText("ErrorConfirm")                        'フォルダが存在しません
            Dim msgRst As DialogResult = FZ_SharedClass.ShowMsg(msgTitle, msg, ConfirmForm.BUTTON_TYPE.OK, False)
            Return False
        End If

        '指定された設定ファイルが存在しない場合エラー
        If IsExistFile(dlgULSettingFile.FileName) = False Then
            targetFile = New FileInfo(dlgULSettingFile.FileName)
            fileName = targetFile.Name

            Dim msgTitle As String = GetText("UploadTitle")                 'アップロード
            Dim msg As String = """" & fileName & """" & GetText("CSVFileNotFound") & vbCrLf _
                     & GetText("ErrorConfirm") 'CSVファイルが存在しません
            Dim msgRst As DialogResult = FZ_SharedClass.ShowMsg(msgTitle, msg, ConfirmForm.BUTTON_TYPE.OK, False)
            Return False
        End If

        Return True
    End Function
#End Region

#Region "アップロードデータ作成"

    ''' <summary>
    ''' The checking pass must succeed before anything is deleted, so a file it cannot read leaves
    ''' the current layouts untouched. A failure after the deletion returns False with the slots
    ''' cleared or only partly imported.
    ''' </summary>
    Private Function ExecuteUpload() As Boolean
        Try
            Dim i As Integer
            '最大拡張レイアウトがCSVに記述されているか?
            Dim ExistMaxExpandedLayout As Boolean = True

            If Me.CheckLayoutMaxExpandFile(ExistMaxExpandedLayout) = False Then
                Return False
            End If

            ' Every one of the 128 layout slots is cleared once the check above has read the file.
            ' Only layouts that the file or the default step below sets remain after an upload.
            For i = 0 To 127
                LayoutSetting.DeleteLayoutSettingData(i)
            Next

            '最大拡張レイアウト(標準レイアウト❶〜❼も含む)がCSVに記述されていない場合
            If Not ExistMaxExpandedLayout Then
                Dim layoutIdx As Integer
                For layoutIdx = 0 To 8 '標準レイアウトの設定
                    FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" & layoutIdx.ToString & "_State", 1)
                    'レイアウト種別（通常MDI，ANABA50用，など）
                    Select Case layoutIdx
                        Case 1 'アナバ100型EXレイアウト
                            FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" & layoutIdx.ToString & "_Type", EnuLayout.ANABA100TypeEx)
                        Case 8 'AC100レイアウト
                            FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" & layoutIdx.ToString & "_Type", EnuLayout.ANABA200_AC100)
                        Case Else '標準レイアウト
                            FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" & layoutIdx.ToString & "_Type", EnuLayout.ANABA100_Standard)
                    End Select
                Next
            End If

            Using sr As New StreamReader(dlgULSettingFile.FileName, System.Text.Encoding.GetEncoding("UTF-16"))
                Dim value As String = ""
                Dim line As String = ""
                Dim strTitle As String = ""
                Dim strValue As String = ""
                Dim retWord As String = ""
                Dim spSrc() As String
                Dim ii As Integer

                ' Five elements are allocated, but only indexes 0 to 3 are used.
                ReDim spSrc(4)

                line = sr.ReadLine()                'ヘッダー行の読み飛ばし

                line = sr.ReadLine()
                strTitle = ""
                strValue = ""
                ' Ends at the first empty line or at end of file. ReadLine returns Nothing there,
                ' and Nothing equals "" in a Visual Basic string comparison.
                Do Until line = ""
                    ' Trailing tabs are trimmed so that an empty description column does not leave
                    ' a spare separator for the splits below.
                    line = line.TrimEnd(vbTab)
                    ii = line.IndexOf(vbTab)
                    spSrc(0) = line.Substring(0, ii)     'タイトル
                    spSrc(1) = line.Substring(ii + 1)   '値 ～説明
                    strTitle = Me.TrimQuot(spSrc(0))
                    ii = spSrc(1).IndexOf(vbTab)
                    ' A line with only key and title columns still sets its key, with an empty
                    ' value.
                    If ii = -1 Then                    '説明の記述なし
                        strValue = ""
                    Else
                        '値 ～説明の切り分け
                        spSrc(2) = spSrc(1).Substring(ii + 1) '説明 ～値
                        ' Splitting at the last tab keeps any tabs inside the data. For example,
                        ' "a""b"<TAB>"desc" gives "a""b", TrimQuot gives a""b, and the Replace
                        ' below gives a"b.
                        ii = spSrc(2).LastIndexOf(vbTab)
                        If ii = -1 Then
                            spSrc(3) = spSrc(2)
                        Else
                            spSrc(3) = spSrc(2).Substring(0, ii)
                        End If
                        strValue = Me.TrimQuot(spSrc(3))

                        strValue = strValue.Replace("""""", """")
                    End If

                    'データセット
                    FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", strTitle, strValue)

                    '追加 Titleデータがセットされた場合，Stateも設定
                    If ExistMaxExpandedLayout Then
                        ii = spSrc(0).IndexOf("_Title")
                        If ii <> -1 Then
                            strTitle = strTitle.Substring(0, ii) & "_State"
                            FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", strTitle, 1)
                        End If
                    End If
                    line = sr.ReadLine()
                Loop
            End Using

            'イベント実行
            Call RaiseOptionEvent(&HFF, -1)         'SetGlobalDataのイベント発生

            Return True

        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' 最大拡張レイアウトCSVに記述されているかチェック
    ''' </summary>
    Private Function CheckLayoutMaxExpandFile(ByRef result As Object) As Boolean
        Try
            Using sr As New StreamReader(dlgULSettingFile.FileName, System.Text.Encoding.GetEncoding("UTF-16"))
                Dim line As String = ""
                Dim retWord As String = ""
                Dim dataWord As String = ""
                Dim ii As Integer

                line = sr.ReadLine()        'ヘッダー行の読み飛ばし

                line = sr.ReadLine()
                dataWord = ""
                result = False
                Do Until line = ""
                    line = line.TrimEnd(vbTab)
                    ii = line.IndexOf(vbTab)
                    retWord = line.Substring(0, ii)     'タイトル
                    dataWord = Me.TrimQuot(retWord)

                    ''最大拡張レイアウトがCSVに記述されているか?
                    ii = dataWord.IndexOf("_Type")
                    ' Any key containing _Type counts, for example Layout3_Type. The scan goes on to
                    ' the end, so that a later line without a tab stops the upload here too.
                    If ii <> -1 Then
                        result = True
                    End If
                    line = sr.ReadLine()
                Loop
                Return True

            End Using
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' 最初と最後にあるダブルクォートを除く
    ''' </summary>
    Private Function TrimQuot(ByVal srcStr As String) As String
        ' Strips one quote from each end only when both ends have one. For example, "x" becomes x,
        ' while "x keeps its quote.
        If srcStr = "" Then Return srcStr
        Dim result As String = srcStr
        Dim first As String = srcStr.Substring(0, 1)
        Dim last As String = srcStr.Substring(srcStr.Length - 1, 1)
        If first = """" And last = """" Then
            result = srcStr.Substring(1, srcStr.Length - 2)
        End If
        Return result
    End Function
#End Region

End Class
