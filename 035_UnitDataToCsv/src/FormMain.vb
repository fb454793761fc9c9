' Exports the unit settings of a chosen scene to a CSV file, and imports such a file back into a
' scene, through a dialog with two tabs. Main opens the form unless remote operation is active.
' Loading fills the labels and both scene lists, and OK runs the pre-check and execute pair of the
' tab shown, closing the form only when both succeed. Download switches to the chosen scene for a
' while and writes a SceneTitle row, then for each unit a "#" header, key/name/value/description
' rows filtered by each item's XML definition, page sub-item rows and FigureInfo rows. Upload
' parses rows with CsvToStringArray, reuses or inserts units through EditFlowFromCSV and the
' shared flagSameUnit, writes data and figures, and switches back to the original scene.
Imports System.IO
Imports UnitDataControl.UnitDataControl

Public Class FormMain
#Region "定数"
    ''' <summary>
    ''' 処理中項目のサフィックス
    ''' </summary>
    Private Const INNERIDENT As String = "ident"
    ''' <summary>
    ''' 項目呼び出しのプリフィックス
    ''' </summary>
    Private Const INNERASSIGN As String = "assign"
    ''' <summary>
    ''' 項目呼び出しのタイトルのプリフィックス
    ''' </summary>
    Private Const INNERTITLE As String = "title"
    ''' <summary>
    ''' 定義ファイルのサフィックス
    ''' </summary>
    Private Const DEFINITION_XML_SUFFIX As String = "_UnitData.xml"

    ''' <summary>
    ''' Page indexes of TabControl1 that btnOK_Click and cmbScene_SelectedValueChanged branch on, so
    ''' reordering the tab pages would swap which action OK runs.
    ''' </summary>
    Private Const TAB_INDEX_DOWNLOAD As Integer = 0
    Private Const TAB_INDEX_UPLOAD As Integer = 1

    Public Const XML As String = ".xml"
    Public Const XML_SUFFIX As String = "_UnitData"
    ''' <summary>
    ''' Section-name prefix for figure regions in the definition XML; GetUnitFigureList appends 0,
    ''' 1, 2 and so on to read REGIONDATA.Figure0, REGIONDATA.Figure1 and the sections after them.
    ''' </summary>
    Public Const REGION_DATA As String = "REGIONDATA.Figure"
    ''' <summary>
    ''' Text that stands for a missing entry; GetUnitDataNoList turns item names and descriptions
    ''' equal to it into empty fields.
    ''' </summary>
    Private Const TEXTERROR As String = "#ERROR"
    ''' <summary>
    ''' Key prefix of figure rows. Download writes FigureInfo followed by the figure number, and
    ''' upload splits the first column at TEXTFIGUREINFOLENGTH, so "FigureInfo12" gives the figure
    ''' number "12".
    ''' </summary>
    Private Const TEXTFIGUREINFO As String = "FigureInfo"
    Private TEXTFIGUREINFOLENGTH As Integer = TEXTFIGUREINFO.Length
    Private Const FIGURE_COUNT_MAX As Integer = 10000
    Private Const UNIT_DATA As String = "UNITDATA"
    ''' <summary>
    ''' Attribute read from each UNITDATA.&lt;ident&gt; section of the definition XML to decide
    ''' whether an item is exported.
    ''' </summary>
    Private Const DL_ENABLE As String = "dlEnable"

#End Region

#Region "プロパティ"

#End Region

#Region "変数"
    ''' <summary>
    ''' Default folder from GetDefaultPath; it is put in front of the suggested download file name
    ''' on load and on every change of the download scene.
    ''' </summary>
    Private _folderName As String = ""
    ''' <summary>
    ''' Set by EditFlowFromCSV for each "#" header row and read by ExecuteUpload right afterwards.
    ''' True when the unit at that index already had the CSV's identifier, False when a unit was
    ''' inserted.
    ''' </summary>
    Private flagSameUnit As Boolean = False ' 同一のユニットかどうかを表すフラグ

#End Region

#Region "基本フォームイベント"

    ''' <summary>
    ''' Entry point. When IsRemoteOperation returns 1 it shows an error from the UnitDataToCsv text
    ''' data and returns without opening the form; otherwise it runs the dialog until it closes and
    ''' then disposes it. Both paths return 0, so the exit code does not tell them apart.
    ''' </summary>
    Public Shared Function Main(ByVal CmdArgs() As String) As Integer

        'リモート操作時処理中断
        If (FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() = 1) Then
            ' This handle is separate from the one OpenTextData opens for the form, so it is
            ' closed as soon as the two texts are read.
            Dim nIndex As IntPtr = FZ_FormBase.FZ_FormBase.OpenTextData("UnitDataToCsv", 0)
            FZ_SharedClass.ShowMsg(FZ_FormBase.FZ_FormBase.GetText(nIndex, "ErrorTitle"), _
                                   FZ_FormBase.FZ_FormBase.GetText(nIndex, "ErrorRemote"), _
                                   ConfirmForm.BUTTON_TYPE.OK, _
                                   False)
            FZ_FormBase.FZ_FormBase.CloseTextData(nIndex)
            Return 0
        End If

        Using fmMain As New FormMain
            Application.Run(fmMain)
        End Using
        Return 0
    End Function
    ''' <summary>
    ''' 初期化処理
    ''' </summary>
    Private Sub FormMain_Load(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) _
                              Handles MyBase.Load
        Try
            ' Removes resizing and the title-bar buttons, leaving OK and Cancel as the dialog's
            ' own way out.
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Me.ControlBox = False

            ' メニューラベルの取得
            SetupMenuLabel()
            ' SetupMenuLabel, called just before, has opened the UnitDataToCsv text data that
            ' every later GetText call in this form reads.
            btnTabSwitch.TabControl = TabControl1
            ' コンボボックスに名称を設定
            SetupSceneList()
            ' ダイアログの設定
            dlgDLSettingFile.RootFolder = FZ_SharedClass.GetFolderPath(FZ_SharedClass.FOLDERNAME.Root)
            dlgULSettingFile.RootFolder = FZ_SharedClass.GetFolderPath(FZ_SharedClass.FOLDERNAME.Root)
            ' Must be set before the file names below are built from it.
            _folderName = FZ_SharedClass.GetDefaultPath
            ' Removes the characters Windows forbids in file names (\ / : * ? " < > |) from the
            ' title of the selected scene, so "Line:1/A" becomes "Line1A". This runs after
            ' SetupSceneList, so cmbDLScene.SelectedIndex already points at the current scene.
            Dim programName As String = System.Text.RegularExpressions.Regex.Replace(FZ_PanDAForm.FZ_PanDAForm.GetSceneTitle(cmbDLScene.SelectedIndex), "[\\\/:\*\?""\<\>\|]", "")
            ' A title that is empty, or made only of forbidden characters, becomes "_", which
            ' gives the suggested name "_.csv".
            If (programName.Length = 0) Then
                programName = "_"
            End If
            ' Replaces whatever name the SelectedValueChanged handler assigned while
            ' SetupSceneList was selecting the scene with <default folder><title>.csv.
            dlgDLSettingFile.FileName = _folderName + String.Format("{0}.csv", programName)
            ' The upload dialog starts with only the folder, so the user still has to pick a CSV
            ' file before PreExecuteUpload accepts it.
            dlgULSettingFile.FileName = _folderName

            ' コンボボックスの選択不可
            cmbDLScene.DropDownStyle = ComboBoxStyle.DropDownList
            ' Both lists use DropDownList so no free text can be typed, and SelectedIndex always
            ' refers to a listed scene or is -1.
            cmbULScene.DropDownStyle = ComboBoxStyle.DropDownList
        Catch ex As Exception
            ' The text data is opened again here because the exception may have happened before
            ' SetupMenuLabel opened it.
            OpenTextData("UnitDataToCsv")
            FZ_SharedClass.ShowMsg(GetText("ErrorTitle"), _
                                   GetText("ErrorMemory1") + vbCrLf + GetText("ErrorMemory2"), _
                                   ConfirmForm.BUTTON_TYPE.OK, _
                                   False)
        End Try
    End Sub

    ''' <summary>
    ''' OKボタンのクリックイベント
    ''' </summary>
    ''' <param name="sender">イベント送信元</param>
    ''' <param name="e">イベントデータ</param>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Despite its name, True keeps the dialog open. It is set when a pre-check refuses or an
        ' execution fails, and the form closes only when neither of these happened.
        Dim isFormClose As Boolean = False ' フォームを閉じる判定
        Try
            ' Only the page shown decides the action; the settings on the other page are ignored.
            Select Case TabControl1.SelectedIndex
                Case TAB_INDEX_DOWNLOAD
                    '----------------------------------------
                    ' ダウンロード処理
                    '----------------------------------------
                    ' ダウンロードの実行の事前処理を行う
                    If True = PreExecuteDownload() Then
                        ' ダウンロードの実行
                        If False = ExecuteDownload() Then
                            Dim strTitle As String
                            Dim strMessage As String
                            strTitle = GetText("Title")
                            strMessage = GetText("ErrorFailedExec")
                            FZ_SharedClass.ShowMsg(strTitle, _
                                                   strMessage, _
                                                   ConfirmForm.BUTTON_TYPE.OK, _
                                                   False)
                            ' After the failure message the dialog stays open, so the user can
                            ' change the file or the scene and try again.
                            isFormClose = True
                        End If
                    Else
                        ' A pre-check that refuses has already asked or warned the user, so
                        ' nothing more is shown here.
                        isFormClose = True
                    End If

                Case TAB_INDEX_UPLOAD
                    '----------------------------------------
                    ' アップロード処理
                    '----------------------------------------
                    ' アップロードの実行の事前処理を行う
                    If True = PreExecuteUpload() Then
                        ' アップロードの実行
                        If False = ExecuteUpload() Then
                            Dim strTitle As String
                            Dim strMessage As String
                            strTitle = GetText("Title")
                            strMessage = GetText("ErrorFailedExec")
                            FZ_SharedClass.ShowMsg(strTitle, _
                                                   strMessage, _
                                                   ConfirmForm.BUTTON_TYPE.OK, _
                                                   False)
                            isFormClose = True
                        End If
                    Else
                        isFormClose = True
                    End If
            End Select
            If False = isFormClose Then
                Me.Close()
            End If
        Catch ex As Exception
            ' Unexpected exceptions from either action land here; the memory error is shown and
            ' the dialog stays open.
            OpenTextData("UnitDataToCsv")
            FZ_SharedClass.ShowMsg(GetText("ErrorTitle"), _
                           GetText("ErrorMemory1") + vbCrLf + GetText("ErrorMemory2"), _
                           ConfirmForm.BUTTON_TYPE.OK, _
                           False)
        End Try
    End Sub

    ''' <summary>
    ''' Cancelボタンのクリックイベント
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Closes without changing the scene or any file.
        Me.Close()
    End Sub

    ''' <summary>
    ''' 設定ファイル指定ダイアログの値が変わったとき
    ''' </summary>
    Private Sub dlgSettingFile_ValueChanged(ByVal sender As System.Object, _
                                            ByVal e As System.EventArgs) _
                                            Handles dlgDLSettingFile.ValueChanged, _
                                                    dlgULSettingFile.ValueChanged
        Dim dlgSettingFile As FZ_CustomControl.FileDialog

        ' One handler serves both file dialogs; sender tells which one changed.
        dlgSettingFile = CType(sender, FZ_CustomControl.FileDialog)

        ' .csvの付加
        If dlgSettingFile.FileName <> "" Then
            Dim strFilename As String = ""
            ' Rebuilds the path as folder + base name + ".", dropping any extension, so
            ' "C:\work\scene.txt" and "C:\work\scene" both become "C:\work\scene.csv". If the
            ' assignment below raises ValueChanged again, the name already ends in .csv and comes
            ' out unchanged.
            strFilename = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(dlgSettingFile.FileName), System.IO.Path.GetFileNameWithoutExtension(dlgSettingFile.FileName)) + "."
            dlgSettingFile.FileName = strFilename + "csv"
        End If
    End Sub


    ''' <summary>
    ''' シーン設定コンボボックスの値が選択されたとき
    ''' </summary>
    Private Sub cmbScene_SelectedValueChanged(ByVal sender As System.Object, _
                                              ByVal e As System.EventArgs) _
                                              Handles cmbDLScene.SelectedValueChanged, _
                                                      cmbULScene.SelectedValueChanged
        ' Both scene lists raise this event, but the action depends on the page shown, not on
        ' which list changed.
        Dim programName As String
        Dim currentIndex As Integer = TabControl1.SelectedIndex
        Select Case currentIndex
            Case TAB_INDEX_DOWNLOAD
                ' A download name that is not empty is replaced by <default folder><cleaned scene
                ' title>.csv, the same rule Form Load uses, so any folder the user had chosen is
                ' discarded.
                If (dlgDLSettingFile.FileName <> "") Then
                    programName = System.Text.RegularExpressions.Regex.Replace(FZ_PanDAForm.FZ_PanDAForm.GetSceneTitle(cmbDLScene.SelectedIndex), "[\\\/:\*\?""\<\>\|]", "")
                    If (programName.Length = 0) Then
                        programName = "_"
                    End If
                    dlgDLSettingFile.FileName = _folderName + String.Format("{0}.csv", programName)
                Else
                    ' With an empty name, the raw scene title gets a .scn extension and no folder;
                    ' if this assignment raises ValueChanged, that handler changes the extension
                    ' to .csv.
                    dlgDLSettingFile.FileName = String.Format("{0}.scn", FZ_PanDAForm.FZ_PanDAForm.GetSceneTitle(cmbDLScene.SelectedIndex))
                End If
            ' Changing the upload scene leaves the upload file name as it is.
            Case TAB_INDEX_UPLOAD

        End Select
    End Sub
#End Region
#Region "初期値設定"
    ''' <summary>
    ''' メニューラベルセットアップ
    ''' </summary>
    Friend Sub SetupMenuLabel()
        ' Opens the text data that GetText reads for the rest of the form's life; it is not closed
        ' here.
        OpenTextData("UnitDataToCsv")

        ' フォームテキスト設定
        Me.Text = GetText("Title")

        ' Tabメニューラベルの設定
        Me.TabPage1.Text = GetText("DownloadTitle")
        Me.TabPage2.Text = GetText("UploadTitle")

        ' 〈ターゲット〉メニューラベルの設定
        Me.pnlDLTarget.TitleText = GetText("Target")
        Me.lblDLScene.Text = GetText("SceneName")
        Me.lblDLFileName.Text = GetText("FileName")
        ' Filter entries come in label|pattern pairs, CSV files first and all files second.
        Me.dlgDLSettingFile.Filter = GetText("FileCSV") + "|*.csv" + "|" + GetText("FileALL") + "|*.*"


        Me.pnlULTarget.TitleText = GetText("Target")
        Me.lblULScene.Text = GetText("SceneName")
        Me.lblULFileName.Text = GetText("FileName")
        Me.dlgULSettingFile.Filter = GetText("FileCSV") + "|*.csv" + "|" + GetText("FileALL") + "|*.*"

        ' ボタンメニューの設定
        Me.btnOK.Text = GetText("MenuOK")
        Me.btnCancel.Text = GetText("MenuCancel")
    End Sub

    ''' <summary>
    ''' シーン設定リストコンボボックスに名称を設定
    ''' </summary>
    Friend Sub SetupSceneList()

        Dim strMessage As String     ' メッセージ
        Dim strTitle As String       ' タイトル
        Try
            ' シーン設定リストコンボボックスに名称を設定
            FZ_PanDAForm.FZ_PanDAForm.GetSceneTitle(cmbDLScene)
            ' GetSceneTitle fills each combo box with the scene titles, and the list index is then
            ' used as the scene number everywhere. Both lists start on the current scene, so by
            ' default the dialog exports from and imports into the open scene.
            cmbDLScene.SelectedIndex = FZ_PanDAForm.FZ_PanDAForm.GetSceneNo()

            FZ_PanDAForm.FZ_PanDAForm.GetSceneTitle(cmbULScene)
            cmbULScene.SelectedIndex = FZ_PanDAForm.FZ_PanDAForm.GetSceneNo()
        Catch ex As Exception
            OpenTextData("UnitDataToCsv")
            strTitle = GetText("ErrorTitle")
            strMessage = GetText("ErrorMemory1") + vbCrLf + GetText("ErrorMemory2")
            FZ_SharedClass.ShowMsg(strTitle, _
                                   strMessage, _
                                   ConfirmForm.BUTTON_TYPE.OK, _
                                   False)
        End Try
    End Sub
#End Region

#Region "プライベートメソッド"
    ''' <summary>
    ''' 項目の定義ファイル名を取得する
    ''' </summary>
    ''' <param name="itemIdent">項目の識別子IDENT</param>
    ''' <remarks>指定IDENTの項目の定義ファイル名を取得する</remarks>
    Private Function GetDefinitionFileName(ByVal itemIdent As String) As String
        ' Builds the definition path, so ident "Item" gives <CoreRA path>Item_UnitData.xml;
        ' GetUnitDataNoList and GetUnitFigureList build the same path inline.
        Return FZ_FormBase.FZ_FormBase.GetCoreRAPath() + itemIdent + DEFINITION_XML_SUFFIX
    End Function
#Region "ダウンロード"
    ''' <summary>
    ''' ダウンロード処理の実行の事前にチェックする
    ''' </summary>
    ''' <returns>実行OKかどうか</returns>
    ''' <remarks>ダウンロード処理の実行の事前にチェックする</remarks>
    Private Function PreExecuteDownload() As Boolean

        ' ファイルの存在チェック
        If FZ_FormBase.FZ_FormBase.IsExistFile(dlgDLSettingFile.FileName) Then
            ' FileInfo is used only to get the name without its folder for the prompt.
            Dim fileSetting As New System.IO.FileInfo(dlgDLSettingFile.FileName) ' Info型にコピー
            Dim strFileName As String = fileSetting.Name

            Dim strTitle As String = GetText("OverwriteTitle") ' タイトル
            Dim strMessage As String = _
                                "" + """" + strFileName + """" _
                              + GetText("OverwriteConfirm1") _
                              + vbCrLf _
                              + GetText("OverwriteConfirm2") ' 問い合わせメッセージ
            Dim dlgOverWrite As System.Windows.Forms.DialogResult
            dlgOverWrite = FZ_SharedClass.ShowMsg(strTitle, _
                                                  strMessage, _
                                                  ConfirmForm.BUTTON_TYPE.YES_NO, _
                                                  False)
            ' Only an explicit No stops the download; any other answer lets the existing file be
            ' overwritten.
            If dlgOverWrite = DialogResult.No Then
                Return False
            End If
        End If

        ' 設定ファイルのフォルダの存在チェック
        Dim strFolder As String = System.IO.Path.GetDirectoryName(dlgDLSettingFile.FileName)
        ' The folder must already exist, because the StreamWriter in ExecuteDownload does not
        ' create directories.
        If FZ_FormBase.FZ_FormBase.IsExistDirectory(strFolder) = False Then
            Dim strTitle As String       ' タイトル
            Dim strMessage As String     ' メッセージ
            strTitle = GetText("DownloadTitle")
            strMessage = GetText("FolderNotExist1") + vbCrLf + GetText("ErrorConfirm")
            Dim result As DialogResult
            result = FZ_SharedClass.ShowMsg(strTitle, _
                           strMessage, _
                           ConfirmForm.BUTTON_TYPE.OK, _
                           False)
            ' Returning False keeps the dialog open after the warning.
            Return False
        End If
        Return True

    End Function

    ''' <summary>
    ''' ダウンロード処理の実行
    ''' </summary>
    ''' <returns>実行に成功したかどうかの真偽値</returns>
    ''' <remarks>ダウンロード処理の実行</remarks>
    Private Function ExecuteDownload() As Boolean
        ' Becomes False only when an exception escapes; single values that cannot be read are
        ' skipped and do not count as a failure.
        Dim flagNoError As Boolean = True
        Try
            ' Append False replaces any existing file, which PreExecuteDownload has already
            ' confirmed with the user.
            Using sw As New System.IO.StreamWriter(dlgDLSettingFile.FileName, False, System.Text.Encoding.GetEncoding("UTF-8"))
                '----------------------------------------
                ' シーン名の出力
                '----------------------------------------
                ' シーン情報の保持
                Dim originalSceneNo As Integer = FZ_PanDAForm.FZ_PanDAForm.GetSceneNo()
                Dim sceneNo As Integer = cmbDLScene.SelectedIndex
                ' シーン変更
                FZ_PanDAForm.FZ_PanDAForm.ChangeScene(sceneNo)
                Try
                    ' First row: SceneTitle,"title","maker","description". ExecuteUpload
                    ' recognises it only before any "#" row and passes columns 1 to 3 to
                    ' SetSceneData.
                    sw.WriteLine(String.Format("{0},{1},{2},{3}", _
                                               "SceneTitle", _
                                               EditCsvField(FZ_PanDAForm.FZ_PanDAForm.GetSceneTitle(sceneNo)), _
                                               EditCsvField(FZ_PanDAForm.FZ_PanDAForm.GetSceneMaker(sceneNo)), _
                                               EditCsvField(FZ_PanDAForm.FZ_PanDAForm.GetSceneDescription(sceneNo))))

                    '----------------------------------------
                    ' ユニット数分繰り返し
                    '----------------------------------------
                    For unitIndex As Integer = 0 To FZ_FormBase.FZ_FormBase.GetUnitCount() - 1   ' loop the units
                        ' Each unit produces, in this order, a header row, its data rows, its page
                        ' sub-item rows and its figure rows.
                        Dim unitTitle As String = ""
                        Dim itemIdent As String = ""
                        Dim definitionFilename As String = ""
                        Dim keyList As ArrayList
                        Dim nameList As ArrayList
                        Dim dataRangeList As ArrayList

                        FZ_FormBase.FZ_FormBase.GetUnitData(unitIndex, "unitTitle", unitTitle)
                        ' Header row such as #3,Ident,"Title". Index and identifier are not
                        ' quoted, and upload reads the number after "#" as the target unit index.
                        sw.WriteLine(String.Format("#{0},{1},{2}", _
                                                   unitIndex, _
                                                   FZ_FormBase.FZ_FormBase.GetUnitItemIdent(unitIndex), _
                                                   EditCsvField(unitTitle)))
                        ' 項目の識別子(IDENT)を取得
                        itemIdent = FZ_FormBase.FZ_FormBase.GetUnitItemIdent(unitIndex)
                        ' 定義ファイル名を取得する
                        definitionFilename = GetDefinitionFileName(itemIdent)

                        '----------------------------------------
                        ' 項目数分繰り返し
                        '----------------------------------------
                        keyList = New ArrayList
                        nameList = New ArrayList
                        dataRangeList = New ArrayList

                        ' Fills the three lists in step with the exportable keys, names and
                        ' descriptions. They stay empty when the unit has no definition file,
                        ' which leaves only the header row.
                        GetUnitDataNoList(FZ_FormBase.FZ_FormBase.GetUnitItemIdent(unitIndex), keyList, nameList, dataRangeList)
                        For i As Integer = 0 To keyList.Count - 1
                            Dim data As String
                            ' 値を取得
                            Dim tempName As String
                            Dim tempKey As String
                            data = ""
                            tempKey = CType(keyList(i), String)
                            ' Keys containing figArea, digits and an underscore, in any letter
                            ' case, are not written as data rows; figures are exported through
                            ' GetUnitFigureList below.
                            If System.Text.RegularExpressions.Regex.Match(tempKey, "figArea(\d+)_", _
                                                                       System.Text.RegularExpressions.RegexOptions.IgnoreCase).Length > 0 Then
                                Continue For
                            End If


                            ' Despite the variable name, this holds the description taken from
                            ' dataRangeList.
                            tempName = CType(dataRangeList(i), String)
                            Try
                                ' A nonzero return or an exception drops only this row, so the CSV
                                ' holds just the values that could be read.
                                If FZ_FormBase.FZ_FormBase.GetUnitData(unitIndex, tempKey, data) <> 0 Then
                                    ' 値が取得できなかった場合無視
                                    Continue For
                                End If
                            Catch ex As Exception
                                ' 例外が発生した場合、無視
                                Continue For
                            End Try

                            ' Data row key,"name","value","description". Upload uses column 0 as
                            ' the key and column 2 as the value, and ignores the other two.
                            sw.WriteLine(String.Format("{0},{1},{2},{3}", _
                                                        keyList(i), _
                                                        EditCsvField(CType(nameList(i), String)), _
                                                        EditCsvField(data), _
                                                        EditCsvField(tempName)))
                        Next
                        Dim figPageCount As Integer = 0
                        ' For each page, key ident<n> holds the identifier of the item assigned to
                        ' that page; an empty value means page n has no item.
                        figPageCount = FZ_FormBase.FZ_FormBase.GetUnitInfo(unitIndex, FZ_FormBase.FZ_FormBase.UnitInfoKind.PageCount)
                        Dim tempItemKey As String = ""
                        Dim tempItemIdent As String = " "
                        Dim pageIndex As Integer = 0
                        For pageIndex = 0 To figPageCount - 1
                            FZ_FormBase.FZ_FormBase.GetUnitData(unitIndex, INNERIDENT + pageIndex.ToString, tempItemKey)
                            If tempItemKey <> "" Then
                                Dim tempItemName As String = ""
                                FZ_FormBase.FZ_FormBase.GetUnitData(unitIndex, INNERTITLE + pageIndex.ToString, tempItemName)
                                ' Writes assign<n>,"title","ident" and then
                                ' title<n>,"ident","title". On upload both rows go to SetUnitData
                                ' with column 2 as the value, so assign<n> receives the identifier
                                ' and title<n> the title, the identifier being set first.
                                sw.WriteLine(String.Format("{0},{1},{2}", _
                                                            INNERASSIGN + pageIndex.ToString, _
                                                            EditCsvField(tempItemName), _
                                                            EditCsvField(tempItemKey)))
                                sw.WriteLine(String.Format("{0},{1},{2}", _
                                                            INNERTITLE + pageIndex.ToString, _
                                                            EditCsvField(tempItemKey), _
                                                            EditCsvField(tempItemName)))
                                '----------------------------------------
                                ' 定義ファイル名を取得する
                                definitionFilename = GetDefinitionFileName(tempItemKey)

                                '----------------------------------------
                                ' 項目数分繰り返し
                                '----------------------------------------
                                Dim keys As ArrayList
                                Dim names As ArrayList
                                Dim dataranges As ArrayList
                                keys = New ArrayList
                                names = New ArrayList
                                dataranges = New ArrayList

                                ' The keys come from the assigned item's definition, but the
                                ' values live in the outer unit under "<page>.<key>", so on page 2
                                ' the key Gain is read as 2.Gain.
                                GetUnitDataNoList(tempItemKey, keys, names, dataranges)

                                For j As Integer = 0 To keys.Count - 1
                                    Dim data As String
                                    Dim tempKey As String
                                    Dim tempunitname As String
                                    data = ""
                                    tempKey = CType(keys(j), String)
                                    tempunitname = CType(keys(j), String)
                                    tempKey = pageIndex.ToString() + "." + tempKey
                                    Dim tempName As String = CType(dataranges(j), String)
                                    Try
                                        If FZ_FormBase.FZ_FormBase.GetUnitData(unitIndex, tempKey, data) <> 0 Then
                                            ' 値が取得できなかった場合無視
                                            Continue For
                                        End If
                                    Catch ex As Exception
                                        ' 例外が発生した場合、無視
                                        Continue For
                                    End Try

                                    ' The written key has the same page prefix, so upload writes
                                    ' the value back to the same "<page>.<key>" entry.
                                    tempunitname = pageIndex.ToString() + "." & keys(j)
                                    sw.WriteLine(String.Format("{0},{1},{2},{3}", _
                                                                tempunitname, _
                                                                EditCsvField(CType(names(j), String)), _
                                                                EditCsvField(data), _
                                                                EditCsvField(tempName)))

                                Next
                            End If
                        Next
                        ' 図形グループの内容を出力する
                        Dim figureList As New List(Of String)
                        ' Figure rows come last. If the list cannot be built, the unit is written
                        ' without them and no error is reported.
                        If GetUnitFigureList(unitIndex, figureList) Then
                            Dim listCount As Integer = figureList.Count
                            For figIndex As Integer = 0 To listCount - 1
                                ' CSVファイルに書き込む
                                sw.WriteLine(figureList.Item(figIndex))
                            Next
                        End If

                    Next

                Finally
                    '----------------------------------------
                    ' シーン情報の復元
                    '----------------------------------------
                    FZ_PanDAForm.FZ_PanDAForm.ChangeScene(originalSceneNo)
                End Try


            End Using
        Catch ex As Exception
            ' エラー時
            flagNoError = False
        End Try

        ' True only when the whole file was written.
        Return flagNoError
    End Function
#End Region
#Region "アップロード"
    ''' <summary>
    ''' アップロード処理の実行の事前にチェックする
    ''' </summary>
    ''' <returns>実行OKかどうか</returns>
    ''' <remarks>アップロード処理の実行の事前にチェックする</remarks>
    Private Function PreExecuteUpload() As Boolean
        ' FileInfo gives the name part of the path, which is empty for a path that ends in a
        ' folder separator. The checks run in the order name, folder, file, and each failure shows
        ' its message and returns False so the dialog stays open.
        Dim infoFile As New System.IO.FileInfo(dlgULSettingFile.FileName) ' Info型にコピー
        Dim fileName As String = infoFile.Name

        ' ファイル名の存在チェック
        If fileName = "" Then
            Dim strTitle As String       ' タイトル
            Dim strMessage As String     ' メッセージ
            strTitle = GetText("UploadTitle")
            strMessage = GetText("CSVFileNotSelect")
            Dim result As DialogResult
            result = FZ_SharedClass.ShowMsg(strTitle, _
                           strMessage, _
                           ConfirmForm.BUTTON_TYPE.OK, _
                           False)
            Return False
        End If

        ' 設定ファイルのフォルダの存在チェック
        Dim strFolder As String = System.IO.Path.GetDirectoryName(dlgULSettingFile.FileName)
        If FZ_FormBase.FZ_FormBase.IsExistDirectory(strFolder) = False Then
            Dim strTitle As String       ' タイトル
            Dim strMessage As String     ' メッセージ
            strTitle = GetText("UploadTitle")
            strMessage = GetText("FolderNotExist1") + vbCrLf + GetText("ErrorConfirm")
            Dim result As DialogResult
            result = FZ_SharedClass.ShowMsg(strTitle, _
                           strMessage, _
                           ConfirmForm.BUTTON_TYPE.OK, _
                           False)
            Return False
        End If

        ' ファイルの存在チェック
        If FZ_FormBase.FZ_FormBase.IsExistFile(dlgULSettingFile.FileName) = False Then
            ' Reads the same path again only to show the bare name in quotes in the message.
            infoFile = New System.IO.FileInfo(dlgULSettingFile.FileName) ' Info型にコピー
            fileName = infoFile.Name
            Dim strTitle As String       ' タイトル
            Dim strMessage As String     ' メッセージ
            strTitle = GetText("UploadTitle")
            strMessage = """" + fileName + """" + GetText("CSVFileNotFound") + vbCrLf + GetText("ErrorConfirm")
            Dim result As DialogResult
            result = FZ_SharedClass.ShowMsg(strTitle, _
                           strMessage, _
                           ConfirmForm.BUTTON_TYPE.OK, _
                           False)
            Return False
        End If

        Return True
    End Function
    ''' <summary>
    ''' アップロード処理の実行
    ''' </summary>
    ''' <returns>実行に成功したかどうかの真偽値</returns>
    ''' <remarks>アップロード処理の実行</remarks>
    Private Function ExecuteUpload() As Boolean
        Try
            ' Reads the file as UTF-8, the encoding ExecuteDownload writes.
            Using sr As New System.IO.StreamReader(dlgULSettingFile.FileName, System.Text.Encoding.GetEncoding("UTF-8"))
                ' シーン情報の保持
                Dim originalSceneNo As Integer = FZ_PanDAForm.FZ_PanDAForm.GetSceneNo()
                Dim sceneNo As Integer = cmbULScene.SelectedIndex
                ' シーン変更
                FZ_PanDAForm.FZ_PanDAForm.ChangeScene(sceneNo)
                ' Carries over between physical lines: it stays True while a quoted field is still
                ' open, so the next line is appended to the same row.
                Dim isMultiLine As Boolean = False
                Dim lineData As String() = New String() {}
                ' Stays -1 until the first "#" header row; while it is -1, only a SceneTitle row
                ' is applied.
                Dim unitNo As Integer = -1
                Dim itemIdent As String = ""
                Dim itemTitle As String = ""

                ' Set when a header's unit cannot be prepared; the following rows are ignored
                ' until the next header.
                Dim skipFlag As Boolean = False
                ' Holds only the first figure failure, which is shown once after the whole file
                ' has been read.
                Dim errorMessage As String = ""

                ' Scratch list that GetUnitFigureList fills for each figure row; it is cleared
                ' after each use because that method appends.
                Dim figureListOther As New List(Of String)

                While Not sr.EndOfStream
                    Dim line As String = sr.ReadLine()

                    '----------------------------------------
                    ' 複数行対応
                    '----------------------------------------
                    If Not isMultiLine Then
                        ' A new row starts with an empty array; during a continuation the fields
                        ' read so far are kept.
                        lineData = New String() {}
                    End If
                    CsvToStringArray(line, lineData, isMultiLine)
                    ' The row is not acted on until its closing quote arrives on a later line.
                    If isMultiLine Then

                    ElseIf Trim(line).Length = 0 Then
                        '----------------------------------------
                        ' 空行を読み飛ばす。
                        '----------------------------------------
                        Continue While

                    ElseIf lineData(0)(0) = ";" Then
                        '----------------------------------------
                        ' コメント行の場合読み飛ばす。
                        '----------------------------------------
                        Continue While
                    ElseIf lineData(0)(0) = "#" Then
                        ' "#"のみの場合、識別子の指定
                        'MDIの関数で検索する
                        unitNo = Integer.Parse(Mid(lineData(0), 2))
                        ' The header #3,Ident,"Title" gives unitNo 3 (Mid counts from 1, so it
                        ' starts after "#"), identifier Ident and title Title. A header with fewer
                        ' than three columns throws and ends the import with False.
                        itemIdent = lineData(1)
                        itemTitle = lineData(2)
                        ' Each header clears the skip state left by the previous unit.
                        skipFlag = False
                        ' 識別子の存在チェック
                        If Not EditFlowFromCSV(itemIdent, unitNo) Then
                            ' EditFlowFromCSV fails only when inserting the unit fails; every data
                            ' row up to the next header is then skipped.
                            skipFlag = True
                            Continue While
                        End If

                        ' Default titles of this identifier in each configured language. existName
                        ' ends False when the CSV title equals one of them, so True means the CSV
                        ' carries a custom title; entries left Nothing are not compared.
                        Dim lun_title As String() = GetItemTitleAll(itemIdent)
                        Dim existName As Boolean = True
                        For indexSerach As Integer = 0 To lun_title.Length - 1
                            If (Not lun_title(indexSerach) = Nothing) And lun_title(indexSerach) = lineData(2) Then
                                existName = False
                                Exit For
                            End If
                        Next

                        ' For a reused unit, a custom title that differs from the current one is
                        ' set, and a default title clears the title to an empty string whether or
                        ' not it matches the current one. For an inserted unit only a custom title
                        ' is set; otherwise the unit keeps the title it got when it was inserted.
                        If (flagSameUnit) Then
                            'change name
                            If lineData(2) <> FZ_FormBase.FZ_FormBase.GetUnitTitle(unitNo) Then
                                If (existName) Then
                                    FZ_FormBase.FZ_FormBase.SetUnitTitle(unitNo, lineData(2))
                                Else
                                    FZ_FormBase.FZ_FormBase.SetUnitTitle(unitNo, "")
                                End If
                            Else
                                If (Not existName) Then
                                    FZ_FormBase.FZ_FormBase.SetUnitTitle(unitNo, "")
                                End If
                            End If

                        Else
                            If (existName) Then
                                FZ_FormBase.FZ_FormBase.SetUnitTitle(unitNo, lineData(2))
                            End If
                        End If
                    ElseIf unitNo = -1 Then
                        '----------------------------------------
                        ' 1行目のはシーン情報
                        '----------------------------------------
                        If lineData(0) = "SceneTitle" Then
                            ' The SceneTitle row writes the title, maker and description to the
                            ' chosen scene; other rows before the first header are ignored.
                            SetSceneData(sceneNo, lineData(1), lineData(2), lineData(3))
                        End If
                    ElseIf Not skipFlag Then
                        '----------------------------------------
                        ' データ情報
                        '----------------------------------------
                        Try
                            ' A key counts as a figure row only when it is longer than
                            ' "FigureInfo", starts with it and the rest is numeric, so
                            ' FigureInfo12 gives figureNo "12". Any other key falls through to
                            ' SetUnitData.
                            If lineData(0).Length > TEXTFIGUREINFOLENGTH Then
                                Dim keyText As String
                                Dim figureNo As String
                                keyText = lineData(0).Substring(0, TEXTFIGUREINFOLENGTH)
                                figureNo = lineData(0).Substring(TEXTFIGUREINFOLENGTH, lineData(0).Length - TEXTFIGUREINFOLENGTH)
                                If keyText = TEXTFIGUREINFO AndAlso IsNumeric(figureNo) Then
                                    ' The last column is the flag that GetUnitFigureList copied
                                    ' from the definition; rows whose flag is not "1" are skipped
                                    ' entirely.
                                    If lineData(lineData.Length - 1) <> "1" Then
                                        '----------------------------------------
                                        ' 出力対象でない場合、無視
                                        '----------------------------------------
                                        Continue While
                                    End If

                                    '----------------------------------------
                                    ' 図形情報
                                    '----------------------------------------
                                    Dim seriesArray(lineData.Length - 3) As Integer
                                    ' The series is every column between the key and the flag.
                                    ' FigureInfo12,3,4,5,1 has five columns, so seriesArray has
                                    ' upper bound 2 and receives 3, 4 and 5; a column that is not
                                    ' an integer throws and stops the import.
                                    For i As Integer = 0 To lineData.Length - 3
                                        seriesArray(i) = CType(lineData(i + 1), Integer)
                                    Next
                                    Dim result As Integer = 0
                                    Dim strArray() As String = Nothing
                                    ' The unit's current figure rows are rebuilt to find the one
                                    ' with the same key, whose last column gives that figure's
                                    ' flag from the definition.
                                    If GetUnitFigureList(unitNo, figureListOther) Then

                                        Dim listCount As Integer = figureListOther.Count
                                        For figIndex As Integer = 0 To listCount - 1
                                            Dim strList As String = figureListOther.Item(figIndex)
                                            Dim candidate() As String = strList.Split(","c)
                                            If (candidate(0) = lineData(0)) Then
                                                strArray = candidate
                                                Exit For
                                            End If
                                        Next
                                    End If
                                    ' When the definition's flag is 0, the series is set directly,
                                    ' and a failure is only recorded.
                                    If strArray IsNot Nothing AndAlso CType(strArray(strArray.Length - 1), Integer) = 0 Then
                                        result = FZ_FormBase.FZ_FormBase.SetUnitFigure(unitNo, figureNo, seriesArray)
                                        If result <> 0 Then

                                            ' Message format <unitNo>.<unit title>(<Figure
                                            ' text><figureNo>), such as 3.Title(Figure12) when the
                                            ' Figure text is "Figure"; only the first failure is
                                            ' kept.
                                            If errorMessage = "" Then
                                                errorMessage = unitNo.ToString + "." + FZ_FormBase.FZ_FormBase.GetUnitTitle(unitNo) + "(" + GetText("Figure") + figureNo + ")"
                                            End If
                                        End If
                                    Else

                                        ' Otherwise the current series is read first, so that a
                                        ' failed set can be undone by writing it back. If it
                                        ' cannot be read, nothing is set and the failure is
                                        ' recorded.
                                        Dim figPageNo As Integer = 0
                                        Dim figureSeries() As Integer = Nothing
                                        If FZ_FormBase.FZ_FormBase.GetUnitFigure(unitNo, figureNo, figPageNo, figureSeries) = 0 Then
                                            result = FZ_FormBase.FZ_FormBase.SetUnitFigure(unitNo, figureNo, seriesArray)
                                            If result <> 0 Then
                                                FZ_FormBase.FZ_FormBase.SetUnitFigure(unitNo, figureNo, figureSeries)

                                                If errorMessage = "" Then
                                                    errorMessage = unitNo.ToString + "." + FZ_FormBase.FZ_FormBase.GetUnitTitle(unitNo) + "(" + GetText("Figure") + figureNo + ")"
                                                End If
                                            End If
                                        Else

                                            If errorMessage = "" Then
                                                errorMessage = unitNo.ToString + "." + FZ_FormBase.FZ_FormBase.GetUnitTitle(unitNo) + "(" + GetText("Figure") + figureNo + ")"
                                            End If
                                        End If
                                    End If
                                    ' Cleared because GetUnitFigureList appends; without it, the
                                    ' next figure row would also search the rows built for this
                                    ' one.
                                    figureListOther.Clear()
                                    ' 図形グループの内容をCSVから設定する
                                    Continue While
                                Else
                                    '----------------------------------------
                                    ' ユニットデータ情報
                                    '----------------------------------------
                                    FZ_FormBase.FZ_FormBase.SetUnitData(unitNo, lineData(0), lineData(2))
                                End If
                            Else
                                '----------------------------------------
                                ' ユニットデータ情報
                                '----------------------------------------
                                FZ_FormBase.FZ_FormBase.SetUnitData(unitNo, lineData(0), lineData(2))
                            End If
                        Catch ex As Exception
                            ' Any exception while applying a row switches the scene back and stops
                            ' the import with False; rows applied before it stay in the unit.
                            FZ_PanDAForm.FZ_PanDAForm.ChangeScene(originalSceneNo)
                            Return False
                        End Try
                    End If
                End While
                '----------------------------------------
                ' シーン情報の復元
                '----------------------------------------
                FZ_PanDAForm.FZ_PanDAForm.ChangeScene(originalSceneNo)
                ' Figure failures do not fail the import: the first one is shown, and True is
                ' still returned.
                If errorMessage <> "" Then
                    Dim errorTitle As String = GetText("FigureSetFail") + vbCrLf + vbCrLf + errorMessage
                    FZ_CustomControl.MessageDialog.Show(errorTitle, GetText("Title"))
                End If

            End Using

            ' Reached once the whole file is processed; exceptions outside the per-row Try, such
            ' as a bad header, end in the Catch and the False below.
            Return True
        Catch ex As Exception

        End Try

        Return False
    End Function
#End Region

    ''' <summary>
    ''' CSVを配列にする
    ''' </summary>
    Private Sub CsvToStringArray(ByVal csv As String, _
                                 ByRef lineData As String(), _
                                 ByRef nextFlag As Boolean)
        ' be is True while inside a quoted field, where commas are kept as text.
        Dim be As Boolean = False
        ' wp is True right after a quote that closed a field; a quote right after it is an escaped
        ' quote, so "a""b" gives a"b.
        Dim wp As Boolean
        Dim lineIndex As Integer = 0

        If Not nextFlag Then
            ' 初回
            wp = False
            lineIndex = 0
            ' A new row starts as one field. The first character is appended to Nothing, which VB
            ' string concatenation treats as an empty string.
            ReDim lineData(0)
        Else
            ' ２回目以降
            be = True
            ' Continuation: the line break that ended the open quoted field is put back as CRLF in
            ' the last field, and parsing resumes inside the quotes. k,"x followed by y",z gives
            ' k, x<CRLF>y and z, with nextFlag True after the first line.
            lineIndex = lineData.Length - 1
            lineData(lineIndex) = lineData(lineIndex) + vbCrLf
        End If
        For i As Integer = 0 To csv.Length - 1

            Select Case csv(i)
                ' Outside quotes a comma starts a new empty field, so a trailing comma gives a
                ' last, empty field.
                Case ","c
                    wp = False
                    If be Then
                        lineData(lineIndex) = lineData(lineIndex) + csv(i)
                    Else
                        lineIndex = lineIndex + 1
                        ReDim Preserve lineData(lineIndex)
                        lineData(lineIndex) = ""
                    End If
                ' Quotes also switch quoting on in the middle of unquoted text, so ab"c,d" is read
                ' as the single field abc,d.
                Case """"c
                    If wp Then
                        lineData(lineIndex) = lineData(lineIndex) + csv(i)
                        wp = False
                        be = True
                    ElseIf be Then
                        be = False
                        wp = True
                    Else
                        be = True
                    End If
                Case Else
                    wp = False
                    lineData(lineIndex) = lineData(lineIndex) + csv(i)

            End Select
        Next

        ' nextFlag reports whether the line ended inside quotes, telling ExecuteUpload to feed the
        ' next line into the same row.
        nextFlag = False
        If be Then
            nextFlag = True
        End If
    End Sub

    ''' <summary>
    ''' CSV情報をもとにMDIのフロー編集関数を実行
    ''' </summary>
    Private Function EditFlowFromCSV(ByVal CSVUnitName As String, ByVal UnitNo As Integer) As Boolean

        ' A matching identifier at that index means the existing unit is reused and only its
        ' values change.
        If CSVUnitName = FZ_FormBase.FZ_FormBase.GetUnitItemIdent(UnitNo) Then
            flagSameUnit = True
        Else
            flagSameUnit = False
            Dim NoInsert As Integer = UnitNo
            ' An index past the end inserts at the end instead, so with 5 units a CSV index of 8
            ' inserts at 5.
            If UnitNo > FZ_FormBase.FZ_FormBase.GetUnitCount - 1 Then NoInsert = FZ_FormBase.FZ_FormBase.GetUnitCount

            '「INSERT_UNIT」
            If 0 = FZ_PanDAForm.FZ_PanDAForm.InsertUnit(NoInsert, CSVUnitName) Then
                ' InsertUnit returned 0, which is treated as success here. GetUnitInfo kind 100
                ' then gives nProjType, and a negative value falls back to the insert position.
                Dim nProjType As Integer = FZ_FormBase.FZ_FormBase.GetUnitInfo(NoInsert, 100)
                Dim sNameIdent As String = ""

                If (nProjType < 0) Then
                    'キャンセル
                    nProjType = NoInsert
                End If

                ' The unit right after nProjType is deleted unless its identifier is empty or
                ' FOLDEREND, compared in upper case. When nProjType equals the insert position,
                ' that is the unit the insert pushed down, so the new unit takes its place.
                sNameIdent = FZ_FormBase.FZ_FormBase.GetUnitItemIdent(nProjType + 1)
                If sNameIdent <> "" And sNameIdent.ToUpper <> "FOLDEREND" Then
                    FZ_PanDAForm.FZ_PanDAForm.DeleteUnit(nProjType + 1)
                End If
            Else
                ' Only a failed insert returns False, which makes ExecuteUpload skip that unit's
                ' rows.
                Return False
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' CSV情報からシーンデータ情報を復元する
    ''' </summary>
    ''' <param name="SceneNo">シーンNo</param>
    ''' <param name="Title">タイトル</param>
    ''' <param name="Maker">作成者</param>
    ''' <param name="Description">説明</param>
    Private Sub SetSceneData(ByVal SceneNo As Integer, ByVal Title As String, ByVal Maker As String, ByVal Description As String)
        ' The three values come from columns 1 to 3 of the SceneTitle row, with the quotes already
        ' removed by CsvToStringArray.
        FZ_PanDAForm.FZ_PanDAForm.SetSceneTitle(SceneNo, Title)
        FZ_PanDAForm.FZ_PanDAForm.SetSceneMaker(SceneNo, Maker)
        FZ_PanDAForm.FZ_PanDAForm.SetSceneDescription(SceneNo, Description)
    End Sub
    ''' <summary>
    ''' 項目の項目データテーブルの内容を返す
    ''' </summary>
    ''' <param name="UnitIdent">項目の識別子</param>
    ''' <remarks>指定された項目の項目データテーブルを返す</remarks>
    Public Sub GetUnitDataNoList(ByVal UnitIdent As String, _
                                           ByRef keyList As ArrayList, _
                                           ByRef dataList As ArrayList, _
                                           ByRef dataRangeList As ArrayList)


        ' unitChanged, called with the identifier set, prepares unitView, whose entries the loop
        ' below reads as UnitDataCsvItem.
        Dim cmp As New UnitDataControl.UnitDataControl
        Dim unitView As UnitDataControl.UnitDataControl.UnitData = New UnitDataControl.UnitDataControl.UnitDataCsv
        unitView.p_unitIdent = UnitIdent
        cmp.unitChanged(unitView)
        ' チェック用にここで定義ファイル存在チェックを行う
        Dim filepath As String = FZ_FormBase.FZ_FormBase.GetCoreRAPath() + UnitIdent + DEFINITION_XML_SUFFIX
        ' Without the definition file nothing is added, so callers get empty lists and write no
        ' data rows for the unit.
        If IO.File.Exists(filepath) Then
            Dim seria As Serializer = New Serializer(filepath, _
                                                     "Reference", _
                                                     False)
            Dim nIndex As IntPtr = FZ_FormBase.FZ_FormBase.OpenTextData(UnitIdent, 0)

            For unitdataIndex As Integer = 0 To unitView.Count - 1
                Dim unitData As UnitDataControl.UnitDataControl.UnitDataCsvItem = CType(unitView.Item(unitdataIndex), UnitDataControl.UnitDataControl.UnitDataCsvItem)
                'ダウンロードを行う項目はDL-Enableがある項目
                Dim printEnable As String = ""
                ' Reads DL_ENABLE from section UNITDATA.<Ident>. "1", or an empty value as when
                ' nothing is read, keeps the item; any other value drops it.
                seria.GetValue("UNITDATA." + unitData.Ident, DL_ENABLE, GetType(String), printEnable)

                Select Case printEnable
                    ' Each kept item adds one entry to each list, so the three lists stay in step
                    ' for the callers' loops.
                    Case "1", ""
                        keyList.Add(unitData.Ident)
                        ' Names and descriptions equal to "#ERROR" become empty strings, so that
                        ' text is not written to the CSV.
                        If unitData.Name = TEXTERROR Then
                            dataList.Add("")
                        Else
                            dataList.Add(unitData.Name)
                        End If

                        If unitData.DescriptionMessage = TEXTERROR Then
                            dataRangeList.Add("")
                        Else
                            dataRangeList.Add(unitData.DescriptionMessage)
                        End If

                    Case Else
                End Select

            Next
            FZ_FormBase.FZ_FormBase.CloseTextData(nIndex)
        End If

    End Sub

    ''' <summary>
    ''' 図形グループの内容をCSV形式でリストとして取得
    ''' </summary>
    Public Function GetUnitFigureList(ByVal unitNo As Integer, ByRef figureList As List(Of String)) As Boolean
        ' Reads the sections REGIONDATA.Figure0, Figure1 and so on from the unit's definition,
        ' stopping at the first one that lacks KeyNo or the UnitDataToCsv attribute, or after
        ' 10000 sections.
        Try
            Dim pageNo As Integer
            Dim figureSeries As String = ""
            Dim figNo As Integer
            Dim figOrder() As Integer = New Integer(0) {}
            Dim regionDescription As String = ""
            Dim itemIdent As String = FZ_FormBase.FZ_FormBase.GetUnitItemIdent(unitNo)
            Dim xmlPath As String = FZ_FormBase.FZ_FormBase.GetCoreRAPath() + itemIdent + DEFINITION_XML_SUFFIX

            Dim xml As Serializer = New Serializer(xmlPath, "Reference", False)
            For figIndex As Integer = 0 To 10000 - 1
                figureSeries = ""
                regionDescription = ""
                xml.GetValue(REGION_DATA + figIndex.ToString, "KeyNo", GetType(String), figureSeries)
                xml.GetValue(REGION_DATA + figIndex.ToString, "UnitDataToCsv", GetType(String), regionDescription)
                If (figureSeries = "" Or regionDescription = "") Then
                    Exit For
                End If
                figNo = CType(figureSeries, Integer)
                ' Reads the current series of figure KeyNo into figOrder.
                FZ_FormBase.FZ_FormBase.GetUnitFigure(unitNo, figNo, pageNo, figOrder)
                Dim length As Integer = figOrder.Length
                Dim figList As String = ""
                For index As Integer = 0 To length - 1
                    figList = figList + "," + figOrder(index).ToString
                Next
                ' Row format FigureInfo<KeyNo>,<series…>,<attribute>. KeyNo 12, series 3, 4, 5 and
                ' attribute 1 give FigureInfo12,3,4,5,1, and ExecuteUpload reads the last column
                ' as the flag.
                Dim figureInfo As String = TEXTFIGUREINFO + figNo.ToString + figList
                ' Rows are appended to the caller's list, which is not cleared here.
                figureList.Add(figureInfo + "," + regionDescription)
            Next
        Catch ex As Exception
            ' Any exception, such as a KeyNo that is not a number, returns False; rows added
            ' before it stay in the list.
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' CSV項目用の編集
    ''' </summary>
    ''' <param name="strItem">項目</param>
    Private Function EditCsvField(ByVal strItem As String) As String
        ' Always quotes the value and doubles the quotes inside it, so say "hi" becomes "say
        ' ""hi""", which CsvToStringArray turns back into the original text.
        Return """" + strItem.Replace("""", """""") + """"
    End Function

    ''' <summary>
    ''' 指定された項目識別子のタイトルを取得する
    ''' </summary>
    ''' <param name="itemIdent">項目識別子</param>
    Private Function GetItemTitleAll(ByVal itemIdent As String) As String()

        'foldername
        Dim fileFolder As String = FZ_FormBase.FZ_FormBase.GetCoreRAPath() + "Message\"
        Dim msgList As String()
        ' Result when no language list is available: two Nothing entries, which ExecuteUpload does
        ' not compare.
        Dim strArray As String() = New String(1) {}
        Dim nIndex As IntPtr = FZ_FormBase.FZ_FormBase.OpenTextData("FZ-PanDASupport", 0)
        ' The Language text is a list separated by ";". The part after the last space of each
        ' entry must have three characters and names the file ProcItem_<part>.msg in the Message
        ' folder, so "Name abc" selects ProcItem_abc.msg.
        msgList = FZ_FormBase.FZ_FormBase.GetText(nIndex, "Language").Split(";"c)
        FZ_FormBase.FZ_FormBase.CloseTextData(nIndex)


        If msgList(0) = "#ERROR" Then
            Return strArray
        End If

        Dim languageLen As Integer = msgList.Length
        Dim msgf As System.IO.StreamReader()
        ReDim msgf(languageLen - 1)
        ReDim strArray(languageLen - 1)
        For lnIndex As Integer = 0 To languageLen - 1
            Dim languageExtend As String
            languageExtend = msgList(lnIndex).Substring(msgList(lnIndex).LastIndexOf(" ") + 1)
            ' An entry without a three-character suffix, or a missing message file, returns at
            ' once and leaves the remaining languages as Nothing.
            If languageExtend.Length <> 3 Then
                Return strArray
            End If
            Dim msgFile As String
            msgFile = fileFolder + "ProcItem_" + languageExtend + ".msg"
            If Not File.Exists(msgFile) Then
                Return strArray
            End If

            msgf(lnIndex) = System.IO.File.OpenText(fileFolder + "ProcItem_" + languageExtend + ".msg")
            While Not msgf(lnIndex).EndOfStream
                Dim tempkey As String = msgf(lnIndex).ReadLine()

                ' Only lines of the form key=value with exactly one "=" are considered; the first
                ' whose key equals the identifier gives this language's title.
                Dim Item() As String = tempkey.Split("="c)
                If Item.Length = 2 Then
                    If Item(0) = itemIdent Then
                        strArray(lnIndex) = Item(1)
                        Exit While
                    End If
                End If
            End While
            ' Each file is closed before the next language's file is opened.
            msgf(lnIndex).Close()
        Next
        Return strArray
    End Function
#End Region
End Class
