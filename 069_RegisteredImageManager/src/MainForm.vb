' Manages numbered registered images kept in one folder: shows them twenty to a page in a list,
' previews the selected one page by page, and lets the user register, delete or measure with a
' slot. Each slot number maps to a three-digit base name in regFolder, and a slot counts as
' registered if an IFZ, BMP or BYR file or a BFZ directory with that base exists. The page combo
' box and the selected list row together give the slot number that every action uses, and after a
' change only that slot's status cell and the preview are refreshed. regFolder is set from the FZ
' root path at load and then follows FolderBrowser1, which writes it back to system data.
Imports System.IO

Public Class MainForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

    Private LoggingImgNum As Integer = 0
    ''' <summary>
    ''' Zero-based page within the previewed image file; it is reset to 0 whenever the list
    ''' selection changes.
    ''' </summary>
    Private prevPageNo As Integer = 0
    ''' <summary>
    ''' Page count of the previewed file as reported by GetImageCount; a value of 0 or less makes
    ''' the preview labels show placeholders and disables both page buttons.
    ''' </summary>
    Private prevPageNoMax As Integer = 0
    ''' <summary>
    ''' Folder that holds the slot files; set in MainForm_Load and replaced in
    ''' FolderBrowser1_ValueChanged.
    ''' </summary>
    Private regFolder As String = ""
    Private failMsg As String 'エラーメッセージ
    Private deleteMsg1 As String '確認メッセージ１（削除する場合）
    Private deleteMsg2 As String '確認メッセージ２（削除する場合）
    Private overwriteMsg As String '上書き確認メッセージ
    Private regImageMsg As String '登録画像メッセージ
    Private imageCountMsg As String '登録数メッセージ
    Private CurrentLoggingIndex As Integer = 0 '現在のロギング画像のindex
    ''' <summary>
    ''' Set by btnFileSelect_Click: with 0, btnReg_Click reads txbFilePath as a path; with 1, it
    ''' registers the logging image at CurrentLoggingIndex and the text box only holds a label.
    ''' </summary>
    Private selectFile As Integer = 0 '登録元 0=ファイル、1=ロギング画像

    '------------------------------------------------------------------------------------------------
    'コンスタント
    '------------------------------------------------------------------------------------------------
    '１ページ当りの画像数
    Private Const ImageCountInPage As Integer = 20
    '------------------------------------------------------------------------------------------------
    'メンバー変数
    '------------------------------------------------------------------------------------------------

    '登録済み表示文字列
    Private strImageRegistered As String = "*"

    '------------------------------------------------------------------------------------------------
    ' 関数名    ：CheckRegistImage
    ' 機能      ：指定の画像を登録済み？
    ' 返り値    ：登録情報 True/False
    '------------------------------------------------------------------------------------------------
    Private Function CheckRegistImage(ByVal index As Integer) As Boolean
        ' Upper-casing lets the Replace calls find ".IFZ" in the lower-case name built by
        ' getFileName, e.g. index 7 gives ...\007.IFZ, then ...\007.BMP, ...\007.BYR and
        ' ...\007.BFZ; the first form found ends the search.
        Dim CheckFile As String = Me.getFileName(index).ToUpper

        '画像ファイル(*.IFZ)は？
        If FZ_FormBase.FZ_FormBase.IsExistFile(CheckFile) = 1 Then Return True

        '(*.BMP)は？
        If FZ_FormBase.FZ_FormBase.IsExistFile(CheckFile.Replace(".IFZ", ".BMP")) = 1 Then Return True

        'ロギングファイル(*.BYR)は？
        If FZ_FormBase.FZ_FormBase.IsExistFile(CheckFile.Replace(".IFZ", ".BYR")) = 1 Then Return True

        'ロギングフォルダ(*.BFZ)は？
        If FZ_FormBase.FZ_FormBase.IsExistDirectory(CheckFile.Replace(".IFZ", ".BFZ")) <> 0 Then Return True

        ' None of the four forms exists for this slot.
        Return False

    End Function

    '------------------------------------------------------------------------------------------------
    ' プロパティ名    ：SelectedRegImageNo
    ' 機能      ：選択中の登録画像番号 ( 未選択時は -1 )
    '------------------------------------------------------------------------------------------------
    Private ReadOnly Property SelectedRegImageNo() As Integer
        Get
            Dim selectedCount As Integer = Me.listRegImage.SelectedIndices.Count
            If selectedCount <= 0 Then Return -1

            ' Page index times twenty plus the row, e.g. page 2, row 5 gives slot 45.
            Return Me.ComboBox1.SelectedIndex * ImageCountInPage + Me.listRegImage.SelectedIndices(0)
        End Get
    End Property

    ''' <summary>
    ''' Row within the current page only, or -1 when nothing is selected, unlike SelectedRegImageNo,
    ''' which adds the page offset.
    ''' </summary>
    Private ReadOnly Property SelectedListIndex() As Integer
        Get
            Dim selectedCount As Integer = Me.listRegImage.SelectedIndices.Count
            If selectedCount <= 0 Then Return -1

            Return Me.listRegImage.SelectedIndices(0)

        End Get
    End Property

    '------------------------------------------------------------------------------------------------
    ' 関数名    ：RegiseredStr
    ' 機能      ：登録　状態？
    '------------------------------------------------------------------------------------------------
    Private Function RegiseredStr(ByVal index As Integer) As String
        ' IIf returns Object, which is converted to String here; the marker is the ImageRegistered
        ' text once SetText has run, otherwise "*".
        Return IIf(CheckRegistImage(index), strImageRegistered, "")
    End Function

    '------------------------------------------------------------------------------------------------
    ' 関数名  ：UpdatePreview
    ' 機能    ：プレビュー表示
    '------------------------------------------------------------------------------------------------
    Private Sub UpdatePreview()
        Dim fileName As String = Me.getExistFileName()
        ' The page count and bitmap come from whichever slot form getExistFileName finds first,
        ' using the same order as CheckRegistImage.
        Me.prevPageNoMax = FZ_FormBase.FZ_FormBase.GetImageCount(fileName)
        ' The bitmap is requested at half the picture box size; the division yields a Double that
        ' is converted when passed.
        picPreview.Image = FZ_FormBase.FZ_FormBase.GetBitmapImage(fileName, Me.prevPageNo, picPreview.Width / 2, picPreview.Height / 2)

        updatePrevPageInfo()
    End Sub

    '------------------------------------------------------------------------------------------------
    ' 関数名  ：updatePrevPageInfo
    ' 機能    ：プレビュー情報更新
    '------------------------------------------------------------------------------------------------
    Private Sub updatePrevPageInfo()
        If Me.prevPageNoMax > 0 Then
            ' Shown one-based, e.g. prevPageNo 0 with three pages gives "1/3".
            Me.lblImagePage.Text = (Me.prevPageNo + 1).ToString + "/" + Me.prevPageNoMax.ToString
            lblImageCount.Text = Me.imageCountMsg + " " + Me.prevPageNoMax.ToString
        Else
            Me.lblImageCount.Text = ""
            Me.lblImagePage.Text = "--/--"
        End If
        '最後の画像
        btnNextPage.Enabled = IIf(Me.prevPageNo < Me.prevPageNoMax - 1, True, False)
        btnPrevPage.Enabled = IIf(Me.prevPageNo > 0, True, False)
    End Sub

    '------------------------------------------------------------------------------------------------
    ' 関数名  ：UpdateRegImageList
    ' 機能    ：ListBoxの内容を一括更新
    '------------------------------------------------------------------------------------------------
    Private Sub UpdateRegImageList(ByVal page As Integer)
        Dim regStr As String
        Dim i As Integer
        Dim index As Integer

        'すべてをクリア
        listRegImage.Items.Clear()

        ' Always adds twenty rows whether or not the slots are registered, e.g. page 3 lists slots
        ' 60 to 79.
        For i = 0 To ImageCountInPage - 1
            index = page * ImageCountInPage + i
            regStr = Me.RegiseredStr(index)
            listRegImage.Items.Add(New ListViewItem(New String() {regImageMsg + index.ToString, regStr}))
        Next

        '先頭の項目を選択する
        listRegImage.Items(0).Selected = True

    End Sub

    '------------------------------------------------------------------------------------------------
    ' 関数名  ：getFileName
    ' 機能    ：イメージファイルのファイル名(パス含む)を返す
    ' 返り値  ：ファイル名及びパス(String)
    '------------------------------------------------------------------------------------------------
    Private Function getFileName(ByVal index As Integer) As String
        ' The "000" format gives three digits, e.g. 5 becomes "005"; the combo box pages stop at
        ' 999, so slot numbers stay within three digits.
        Return Me.regFolder + "\" + index.ToString("000") + ".ifz"
    End Function

    '------------------------------------------------------------------------------------------------
    ' 関数名  ：getExistFileName
    ' 機能    ：イメージファイルのファイル名(パス含む)を返す
    ' 返り値  ：ファイル名及びパス(String)
    '------------------------------------------------------------------------------------------------
    Private Function getExistFileName() As String
        Return Me.getExistFileName(Me.SelectedRegImageNo)
    End Function

    '------------------------------------------------------------------------------------------------
    ' 関数名  ：getExistFileName
    ' 機能    ：イメージファイルのファイル名(パス含む)を返す
    ' 引数    ：index - 検索index
    ' 返り値  ：ファイル名及びパス(String)
    '------------------------------------------------------------------------------------------------
    Private Function getExistFileName(ByVal index As Integer) As String
        Dim fileName As String

        '画像ファイル(*.IFZ)は？
        fileName = Me.getFileName(index).ToUpper
        ' Each Replace below swaps the extension set by the step before, so the checks run IFZ,
        ' BMP, BYR, then BFZ as a directory, which matches CheckRegistImage's order.
        If FZ_FormBase.FZ_FormBase.IsExistFile(fileName) = 1 Then Return fileName

        '(*.BMP)は？
        fileName = fileName.Replace(".IFZ", ".BMP")
        If FZ_FormBase.FZ_FormBase.IsExistFile(fileName) = 1 Then Return fileName

        'ロギングファイル(*.BYR)は？
        fileName = fileName.Replace(".BMP", ".BYR")
        If FZ_FormBase.FZ_FormBase.IsExistFile(fileName) = 1 Then Return fileName

        'ロギングフォルダ(*.BFZ)は？
        fileName = fileName.Replace(".BYR", ".BFZ")
        If FZ_FormBase.FZ_FormBase.IsExistDirectory(fileName) <> 0 Then Return fileName

        ' Returned when the slot holds none of the four forms.
        Return ""
    End Function

    ''' <summary>
    ''' Always the IFZ name of the selected slot, whether or not it exists; btnReg_Click uses it as
    ''' the save target and derives copy targets from it.
    ''' </summary>
    Private Function getFileName() As String
        Return Me.getFileName(Me.SelectedRegImageNo)
    End Function

    '------------------------------------------------------------------------------------------------
    ' Function   ：SetText
    ' 機能      ：Formの文字列設定
    ' 返り値    ：なし
    '------------------------------------------------------------------------------------------------
    Private Sub SetText()
        '各表示・文字のロード
        Me.OpenTextData("RegisteredImageManager")
        ' OpenTextData must run before any GetText call, since every text below is read from the
        ' RegisteredImageManager text data.
        Me.Text = Me.GetText("Title")

        btnRead.Text = Me.GetText("Read")
        btnCancel.Text = Me.GetText("MenuClose")
        btnReg.Text = Me.GetText("Regist")
        btnDelete.Text = Me.GetText("Delete")

        Me.GroupPanel1.TitleText = Me.GetText("RegisteredImage")
        Me.panelRegistImage.TitleText = Me.GetText("ImageRegist")
        rdoImageFile.Text = Me.GetText("File")
        rdoImageLatest.Text = Me.GetText("LastImage")

        'メッセージ
        Me.failMsg = Me.GetText("ErrorMessage1")
        Me.overwriteMsg = Me.GetText("ComfirmOverwrite")
        Me.deleteMsg1 = Me.GetText("ConfirmDelete1")
        Me.deleteMsg2 = Me.GetText("ConfirmDelete2")

        ' Used as the prefix of each list row and each combo box entry, so SetText has to run
        ' before the list and the combo box are filled in MainForm_Load.
        regImageMsg = Me.GetText("RegisteredImage")
        imageCountMsg = Me.GetText("ImageCount")
        ' The trailing " >>" is swapped for " <<" and back by btnRegistEnabled_Click.
        Me.btnRegistEnabled.Text = Me.GetText("MenuEdit") + " >>"

        ' Replaces the default "*" registered marker for every status cell built after this point.
        strImageRegistered = Me.GetText("ImageRegistered")
        Me.lblSaveFolder.Text = Me.GetText("SaveFolerName")


        Me.lblImageNo.Text = Me.GetText("RegisteredImageNo")
        Me.GroupPanelDelete.TitleText = Me.GetText("ImageDelete")
        ' Column 1 is the status column whose cells RegiseredStr fills.
        Me.listRegImage.Columns(1).Text = Me.GetText("Regist")


    End Sub

    '登録画像の選択された index
    Private BeforeSelection As Integer = -1

    ''' <summary>
    ''' Resets the preview to the first page of the newly selected slot, then colours rows by hand:
    ''' BeforeSelection holds an absolute slot number, and Mod 20 maps it back to a row, e.g. slot
    ''' 45 is row 5.
    ''' </summary>
    Private Sub listRegImage_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listRegImage.SelectedIndexChanged
        Me.prevPageNo = 0
        Me.UpdatePreview()

        ' The ListView raises this event on deselection too; there SelectedRegImageNo is -1, so no
        ' row is highlighted.
        If Me.SelectedRegImageNo >= 0 Then
            Me.listRegImage.Items(Me.SelectedRegImageNo Mod ImageCountInPage).BackColor = SystemColors.Highlight
            Me.listRegImage.Items(Me.SelectedRegImageNo Mod ImageCountInPage).ForeColor = SystemColors.HighlightText
        End If

        ' When the event fires for a deselection, the old row is reset and BeforeSelection becomes
        ' -1, so the following selection event only colours the new row.
        If Me.BeforeSelection >= 0 Then
            Me.listRegImage.Items(Me.BeforeSelection Mod ImageCountInPage).ForeColor = SystemColors.WindowText
            Me.listRegImage.Items(Me.BeforeSelection Mod ImageCountInPage).BackColor = SystemColors.Window
        End If
        Me.BeforeSelection = Me.SelectedRegImageNo

    End Sub

    Private Sub btnPrevPage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevPage.Click
        ' Clamped so the page never drops below 0.
        prevPageNo = Math.Max(0, prevPageNo - 1)
        UpdatePreview()
        updatePrevPageInfo()
    End Sub

    Private Sub btnNextPage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextPage.Click
        ' Nothing caps the page here; staying in range relies on updatePrevPageInfo disabling
        ' btnNextPage on the last page.
        prevPageNo = prevPageNo + 1
        UpdatePreview()
        updatePrevPageInfo()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With a fixed border and no control box, the form closes only through btnCancel or after
        ' a successful measurement in btnRead_Click.
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
        Me.ControlBox = False

        Me.SetText()

        ' Default folder under the FZ root; the same system data key is written again by
        ' FolderBrowser1_ValueChanged when the user picks another folder.
        Me.regFolder = Path.Combine(FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.FzRoot), "RegisteredImage\")
        FZ_FormBase.FZ_FormBase.AddSystemData("PanDA", "RegisteredImagePath", regFolder)

        FZ_FormBase.FZ_FormBase.GetSystemData("PanDA", "RegisteredImagePath", regFolder)

        Me.UpdateRegImageList(Me.ComboBox1.SelectedIndex)

        FolderBrowser1.FolderName = Me.regFolder
        FolderBrowser1.RootFolder = FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.PdFunz)


        ComboBox1.Items.Clear()

        ' Steps through 0 to 999 in twenties, giving fifty entries labelled 000 - 019 through 980
        ' - 999.
        For index As Integer = 0 To 999 Step ImageCountInPage
            ComboBox1.Items.Add(regImageMsg + index.ToString("000") + " - " + (index + ImageCountInPage - 1).ToString("000"))
        Next
        ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList
        ' Setting the index raises ComboBox1_SelectedIndexChanged, which rebuilds the list for
        ' page 0.
        ComboBox1.SelectedIndex = 0

    End Sub

    Private Sub btnRegistEnabled_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegistEnabled.Click
        ' Shows or hides the edit panel and flips the arrow in the button text to match.
        Me.PanelEdit.Visible = Not Me.PanelEdit.Visible
        If Me.panelRegistImage.Visible Then
            Me.btnRegistEnabled.Text = Me.btnRegistEnabled.Text.Replace(">>", "<<")
        Else
            Me.btnRegistEnabled.Text = Me.btnRegistEnabled.Text.Replace("<<", ">>")
        End If

    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        ' Nothing is selected.
        If Me.SelectedRegImageNo < 0 Then Return

        '対象の画像があるかチェック
        If Me.CheckRegistImage(Me.SelectedRegImageNo) = False Then
            '無い場合、終了
            Exit Sub
        End If

        'ダイアログを表示して確認
        If FZ_CustomControl.MessageDialog.Show(Me.deleteMsg1 + Me.SelectedRegImageNo.ToString & Me.deleteMsg2, Me.Text, MessageBoxButtons.YesNo) <> Windows.Forms.DialogResult.Yes Then
            ' The user did not answer Yes, so nothing is removed.
            Exit Sub
        End If

        '画像を削除する

        Dim selected As Integer = Me.SelectedRegImageNo
        ' The wildcard pattern matches the slot's base name with any extension, so one RemoveFile
        ' call covers the IFZ, BMP and BYR forms together.
        Dim fileName As String = Me.regFolder + "\" + Me.SelectedRegImageNo.ToString("000") + ".*"
        Dim ret As Integer = FZ_FormBase.FZ_FormBase.RemoveFile(fileName)

        ' Counts as failed if RemoveFile returns nonzero or if any registered form of the slot is
        ' still present afterwards; the saved slot number is used for the check.
        If (ret <> 0) Or Me.CheckRegistImage(selected) Then
            '失敗した場合はメッセージを表示
            FZ_CustomControl.MessageDialog.Show(Me.failMsg, Me.Text, MessageBoxButtons.OK)
        End If

        ' Updates only the affected row's status cell instead of rebuilding the page; the row is
        ' the slot number Mod 20.
        listRegImage.Items(Me.SelectedRegImageNo Mod ImageCountInPage).SubItems(1).Text = Me.RegiseredStr(Me.SelectedRegImageNo)

        Me.UpdatePreview()

    End Sub

    Private Sub btnRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRead.Click
        ' Nothing is measured for an empty slot.
        If Me.CheckRegistImage(Me.SelectedRegImageNo) = False Then
            Exit Sub
        End If

        ' The first existing form of the slot, in the order IFZ, BMP, BYR, BFZ.
        Dim imgFile As String = Me.getExistFileName
        Dim retval As Integer = 0
        Dim freq() As Integer = Nothing
        '選択された登録画像で計測
        If FZ_PanDAForm.FZ_PanDAForm.TestMeasure(imgFile, retval, freq) <> 0 Then
            '失敗した場合はメッセージを表示
            FZ_CustomControl.MessageDialog.Show(Me.failMsg, Me.Text, MessageBoxButtons.OK)
            Exit Sub
        End If

        ' Reached only when TestMeasure returns 0; a failure keeps the form open after the
        ' message.
        Me.Close()

    End Sub

    Private Sub btnReg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReg.Click
        If Me.SelectedRegImageNo < 0 Then Exit Sub
        '対象の画像があるかチェック
        If Me.CheckRegistImage(Me.SelectedRegImageNo) Then
            'ダイアログを表示して確認
            If FZ_CustomControl.MessageDialog.Show(Me.overwriteMsg, Me.Text, MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then
                ' The user declined to overwrite the registered slot.
                Exit Sub
            End If
        End If

        '画像を作成する
        Dim selected As Integer = Me.SelectedRegImageNo
        ' Wildcard for every file form of the slot, removed before a new image is written.
        Dim fileName As String = Me.regFolder + "\" + Me.SelectedRegImageNo.ToString("000") + ".*"

        If Me.rdoImageLatest.Checked Then
            '登録元が直近に作成された画像の場合は画像格納フォルダ作成,古い画像の削除,最新画像を保存
            FZ_FormBase.FZ_FormBase.CreateDirectory(Me.regFolder)
            FZ_FormBase.FZ_FormBase.RemoveFile(fileName)

            ' Passes index -1 where the logging branch passes CurrentLoggingIndex, and saves to
            ' the slot's IFZ name.
            If FZ_PanDAForm.FZ_PanDAForm.SaveImage(-1, Me.getFileName) <> 0 Then
                '失敗した場合はメッセージを表示
                FZ_CustomControl.MessageDialog.Show(Me.failMsg, Me.Text, MessageBoxButtons.OK)
            End If
        End If
        If Me.rdoImageFile.Checked Then
            '登録元が画像ファイルの場合はディレクトリ作成、古い画像の削除、選択された画像をコピー
            If selectFile = 0 Then '外部ファイル
                'ファイル名をチェック
                If txbFilePath.Text.ToUpper.Replace("\", "") = Me.getFileName.ToUpper.Replace(".IFZ", Path.GetExtension(Me.txbFilePath.Text).ToUpper).Replace("\", "") Then
                    ' The source already is this slot's file, e.g. source ...\005.bmp for slot 5;
                    ' comparing without case or backslashes, RemoveFile below would delete the
                    ' source before the copy.
                    Exit Sub
                End If

                'コピー元はある？
                If FZ_FormBase.FZ_FormBase.IsExistFile(Me.txbFilePath.Text) = 1 Then 'ファイル？
                    'コピー先ディレクトリ作成
                    FZ_FormBase.FZ_FormBase.CreateDirectory(Me.regFolder)

                    '古い画像を削除
                    FZ_FormBase.FZ_FormBase.RemoveFile(fileName)

                    'ファイルのコピー
                    If FZ_FormBase.FZ_FormBase.CopyFile(Me.txbFilePath.Text, Me.getFileName.ToUpper.Replace(".IFZ", Path.GetExtension(Me.txbFilePath.Text))) <> 0 Then
                        'ダイアログを表示
                        FZ_CustomControl.MessageDialog.Show(Me.failMsg, Me.Text, MessageBoxButtons.OK)
                    End If

                ElseIf FZ_FormBase.FZ_FormBase.IsExistDirectory(Me.txbFilePath.Text) <> 0 Then
                    'コピー先ディレクトリ作成
                    FZ_FormBase.FZ_FormBase.CreateDirectory(Me.regFolder)

                    '古い画像を削除
                    FZ_FormBase.FZ_FormBase.RemoveFile(fileName)

                    'ディレクトリのコピー
                    If _CopyDirectory(Me.txbFilePath.Text, Me.getFileName.ToUpper.Replace(".IFZ", Path.GetExtension(Me.txbFilePath.Text))) <> 0 Then
                        'ダイアログを表示
                        FZ_CustomControl.MessageDialog.Show(Me.failMsg, Me.Text, MessageBoxButtons.OK)
                    End If
                End If
            ElseIf selectFile = 1 Then
                ' With no logging images there is nothing to register.
                If FZ_FormBase.FZ_FormBase.GetImageLogInfo(FZ_FormBase.FZ_FormBase.ImageLogInfoKind.LoggingCount) < 1 Then Exit Sub

                'ディレクトリの作成
                FZ_FormBase.FZ_FormBase.CreateDirectory(Me.regFolder)

                '古い画像を削除
                FZ_FormBase.FZ_FormBase.RemoveFile(fileName)

                'ロギング画像登録
                If FZ_PanDAForm.FZ_PanDAForm.SaveImage(Me.CurrentLoggingIndex, Me.getFileName) <> 0 Then
                    ' The save to the slot's IFZ name returned nonzero.
                    FZ_CustomControl.MessageDialog.Show(Me.failMsg, Me.Text, MessageBoxButtons.OK)
                End If
            End If
        End If

        ' Refreshes just this slot's status cell, as in btnDelete_Click, then the preview shows
        ' the new content.
        listRegImage.Items(Me.SelectedRegImageNo Mod ImageCountInPage).SubItems(1).Text = Me.RegiseredStr(Me.SelectedRegImageNo)

        Me.UpdatePreview()
    End Sub

    ''' <summary>
    ''' Creates toDir and copies the listed files one by one; returns 0 when all copies succeed, -1
    ''' if any copy fails, while still trying the rest, or if an exception occurs.
    ''' </summary>
    Private Function _CopyDirectory(ByVal fromDir As String, ByVal toDir As String) As Integer
        Dim ret As Integer = 0
        Try
            Dim files() As String = Nothing
            FZ_FormBase.FZ_FormBase.CreateDirectory(toDir)

            FZ_FormBase.FZ_FormBase.GetFileList(Path.Combine(fromDir, "*.*"), 1, files)

            Dim file As String
            For Each fullpath As String In files
                file = fullpath.Split("\".ToCharArray())(0)
                If FZ_FormBase.FZ_FormBase.CopyFile(Path.Combine(fromDir, file), Path.Combine(toDir, file)) <> 0 Then
                    ret = -1
                End If
            Next

        Catch ex As Exception
            ' Any exception during listing or copying ends the copy early and reports failure.
            Return -1
        End Try

        Return ret
    End Function

    Private Sub btnFileSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFileSelect.Click
        Using explorer As New FZ_CustomControl.FileExplorer
            With explorer
                .Filter = Me.GetText("SelectImageAllFiles") + "|*.bmp;*.ifz;*.byr|" + Me.GetText("SelectImageBitmap") + "|*.bmp|" + Me.GetText("SelectImageFZLoggingImage") + "|*.ifz;*.byr"
                .FilterIndex = 0

                .IsImage = False
                .IsLocalPC = True
                .IsMem = True
                .IsUSBMemory = True
                .ShowLoggingImage = True
                .PreviewEnabled = True
                .ExSupportFolder = New String() {"RAMDisk"}
                .ModeOpen = True
                .RootFolder = FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.PdFunz)

                Try
                    ' Preselects the folder and file from the current text; an invalid path
                    ' throws, and the exception is ignored so the dialog opens with its defaults.
                    .SelectedFolder = Path.GetDirectoryName(txbFilePath.Text)
                    .SelectedFile = Path.GetFileName(txbFilePath.Text)
                Catch ex As Exception
                End Try

                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Try
                        Select Case .SelectedFileKind
                            Case FZ_CustomControl.FileExplorer.FileKind.File
                                'ファイルが選択された場合
                                Dim filePath As String = Path.Combine(.SelectedFolder, .SelectedFile)
                                txbFilePath.Text = filePath
                                Me.selectFile = 0
                                ' Leaving the Using block here still disposes the explorer.
                                Exit Sub
                            Case FZ_CustomControl.FileExplorer.FileKind.LoggingImage
                                'ロギング画像が選択された場合
                                Dim index As Integer = .SelectedFileIndex
                                ' The logging index is kept for btnReg_Click; the text box gets a
                                ' display label instead of a path.
                                CurrentLoggingIndex = index
                                Me.txbFilePath.Text = LoggingImageText(index)
                                selectFile = 1
                        End Select
                    Catch ex As Exception
                        ' Any error while reading the selection clears the path text.
                        txbFilePath.Text = ""
                    End Try

                End If

            End With
        End Using
    End Sub


    ''' <summary>
    ''' No return type is declared, so the String is returned as Object; e.g. 0 gives LoggingList1,
    ''' and 3 gives LoggingList2 + "3" + LoggingList3.
    ''' </summary>
    Private Function LoggingImageText(ByVal index As Integer)
        If index = 0 Then
            Return Me.GetText("LoggingList1")
        Else
            Return Me.GetText("LoggingList2") + CStr(index) + Me.GetText("LoggingList3")
        End If
    End Function


    ''' <summary>
    ''' Handles both radio buttons, so the file picker is enabled only while the file source is
    ''' chosen.
    ''' </summary>
    Private Sub rdoImageLatest_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoImageLatest.CheckedChanged, rdoImageFile.CheckedChanged
        If rdoImageLatest.Checked Then
            ' Nothing resets the text box to its default background, marking it as unused.
            txbFilePath.BackColor = Nothing
            btnFileSelect.Enabled = False
        ElseIf rdoImageFile.Checked Then
            txbFilePath.BackColor = Color.White
            btnFileSelect.Enabled = True
        End If

    End Sub

    Private Sub FolderBrowser1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FolderBrowser1.ValueChanged
        ' The new folder replaces regFolder, the current page is rebuilt against it, and the
        ' choice is stored under the system data key set at load.
        Me.regFolder = Me.FolderBrowser1.FolderName
        Me.UpdateRegImageList(Me.ComboBox1.SelectedIndex)
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "RegisteredImagePath", Me.regFolder)
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Rebuilds the twenty rows of the chosen page; the first row is selected again, which
        ' refreshes the preview.
        Me.UpdateRegImageList(Me.ComboBox1.SelectedIndex)
    End Sub
End Class
