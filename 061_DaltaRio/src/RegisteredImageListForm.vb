' Shows the files in the registered-image folder as a virtual list view with lazily built
' thumbnails, and lets the user register new images, load, save, rename and delete them, and
' change the root folder and subfolder. Every operation ends by calling UpdateFileList,
' UpdateImage and UpdateButtonState, in that order or a subset of it. UpdateFileList rebuilds
' m_fileList from disk. UpdateImage resets the list view and image list to match m_fileList.
' UpdateButtonState enables commands from the current selection. m_fileList is the only store the
' list view reads from, so its order and count decide what each list index shows.
Imports FZ_CustomControl
Imports FZ_FormBase.FZ_FormBase

Public Class RegisteredImageListForm
    ''' <summary>プレビュー画像生成最大数</summary>
    ''' <remarks>1000枚程度で止めないとWindowsが不安定になる？</remarks>
    Private Const PREV_IMG_MAX As Integer = 1000
    ''' <summary>
    ''' Key passed to the MessageMgr check-dialog calls in btnLoad_Click, so one answer can carry
    ''' across the whole batch of overwrite prompts.
    ''' </summary>
    Private Const DIALOG_IDENT_REGLOAD As String = "RegOverwrite"


    ''' <summary>プレビュー画像サイズ</summary>
    Private m_iconSize As Integer = 64

    ''' <summary>
    ''' Stays Nothing until the constructor calls UpdateFileList. It is then kept sorted by path,
    ''' and list-view index i maps directly to m_fileList(i).
    ''' </summary>
    Private m_fileList As List(Of ImageFile) = Nothing

#Region "サイズグリップ描画"
    ''' <summary>
    ''' サイズグリップのサイズ
    ''' </summary>
    Private Const SIZEGRIP_SIZE As Integer = 16
    ''' <summary>
    ''' サイズグリップの描画に使用するVisualStyleRenderer
    ''' </summary>
    Private m_sizeGripRenderer As System.Windows.Forms.VisualStyles.VisualStyleRenderer = Nothing
#End Region

    ''' <summary>
    ''' Order matters: the folders and settings must exist before UpdateFileList reads them, and
    ''' m_fileList must be filled before UpdateImage sizes the virtual list from it.
    ''' </summary>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        InitializeFileState()
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
        SetMessageText()

        'リスト設定
        UpdateFileList()
        UpdateImage()
        UpdateButtonState()

    End Sub

    Private m_registerMode As Boolean = False

    ''' <summary>計測画像用コントロール表示フラグ</summary>
    Public Property RegisterMode() As Boolean
        Get
            Return m_registerMode
        End Get
        Set(ByVal value As Boolean)
            ' Register mode hides the file-management toolbar and the context menu and shows only
            ' the register button; leaving the mode restores the toolbar and the menu.
            m_registerMode = value
            If value Then
                toolFileManagement.Visible = False
                lstImage.ContextMenuStrip = Nothing
                btnRegist.Visible = True
            Else
                toolFileManagement.Visible = True
                lstImage.ContextMenuStrip = ContextMenuStrip1
                btnRegist.Visible = False
            End If
        End Set
    End Property

    ''' <summary>
    ''' Measurement source used by btnRegist_Click. It must be set before that button is clicked,
    ''' because ImageRegist and TextValidating call members on it.
    ''' </summary>
    Private m_minfo As IMeasure = Nothing

    ''' <summary>計測画像用計測データ</summary>
    Public Property RegsterData() As IMeasure
        Get
            Return m_minfo
        End Get
        Set(ByVal value As IMeasure)
            m_minfo = value
        End Set
    End Property

    ''' <summary>
    ''' ツールバーアイコンサイズ
    ''' </summary>
    Public Property ToolStripImageSize() As System.Drawing.Size
        Get
            Return Me.toolFileManagement.ImageScalingSize
        End Get
        Set(ByVal value As System.Drawing.Size)
            ' AutoSize is turned off while the scaling size changes and back on afterwards, then
            ' PerformLayout recomputes the strip, for both tool strips. Nothing is done when the
            ' size is unchanged.
            If Me.toolFileManagement.ImageScalingSize <> value Then
                toolFileManagement.AutoSize = False
                toolFileManagement.ImageScalingSize = value
                toolFileManagement.AutoSize = True
                toolFileManagement.PerformLayout()

                ToolStrip2.AutoSize = False
                ToolStrip2.ImageScalingSize = value
                ToolStrip2.AutoSize = True
                ToolStrip2.PerformLayout()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Each command has a toolbar button and a context-menu twin; both get the same text and
    ''' tooltip from the same message key.
    ''' </summary>
    Private Sub SetMessageText()
        Me.Text = MessageMgr.GetText("RegisteredImage")
        lblRegImg.Text = MessageMgr.GetText("RegisteredImageDir")
        btnRegist.Text = MessageMgr.GetText("BtnRegisterImage")
        btnClose.Text = MessageMgr.GetText("MenuClose")
        lblRegImgSub.Text = MessageMgr.GetText("Folder")

        '‘最新計測画像'を登録  cmenuAddLastImage,btnAddLastImage
        btnAddLastImage.Text = MessageMgr.GetText("LatestMeasureImage")
        btnAddLastImage.ToolTipText = MessageMgr.GetText("LatestMeasureImage")
        cmenuAddLastImage.Text = MessageMgr.GetText("LatestMeasureImage")
        cmenuAddLastImage.ToolTipText = MessageMgr.GetText("LatestMeasureImage")

        '’ファイル選択’から参照登録 cmenuAddFileImage,btnAddFileImage 
        btnAddFileImage.Text = MessageMgr.GetText("RegistFile")
        btnAddFileImage.ToolTipText = MessageMgr.GetText("RegistFile")
        cmenuAddFileImage.Text = MessageMgr.GetText("RegistFile")
        cmenuAddFileImage.ToolTipText = MessageMgr.GetText("RegistFile")

        '’項目を追加’ cmenuAdd,btnAddList
        btnAddList.Text = MessageMgr.GetText("BtnRegisterImage")
        btnAddList.ToolTipText = MessageMgr.GetText("BtnRegisterImage")
        cmenuAdd.Text = MessageMgr.GetText("BtnRegisterImage")
        cmenuAdd.ToolTipText = MessageMgr.GetText("BtnRegisterImage")

        '’名前の変更’ cmenuRename,btnRename
        btnRename.Text = MessageMgr.GetText("MenuRename")
        btnRename.ToolTipText = MessageMgr.GetText("MenuRename")
        cmenuRename.Text = MessageMgr.GetText("MenuRename")
        cmenuRename.ToolTipText = MessageMgr.GetText("MenuRename")

        '’削除’ cmenuDelete,btnDelete
        btnDelete.Text = MessageMgr.GetText("MenuDelete")
        btnDelete.ToolTipText = MessageMgr.GetText("MenuDelete")
        cmenuDelete.Text = MessageMgr.GetText("MenuDelete")
        cmenuDelete.ToolTipText = MessageMgr.GetText("MenuDelete")

        '’保存’ cmenuSave,btnSave
        btnSave.Text = MessageMgr.GetText("MenuSave")
        btnSave.ToolTipText = MessageMgr.GetText("MenuSave")
        cmenuSave.Text = MessageMgr.GetText("MenuSave")
        cmenuSave.ToolTipText = MessageMgr.GetText("MenuSave")

        '’開く’ cmenuLoad,btnLoad
        btnLoad.Text = MessageMgr.GetText("MenuOpen")
        btnLoad.ToolTipText = MessageMgr.GetText("MenuOpen")
        cmenuLoad.Text = MessageMgr.GetText("MenuOpen")
        cmenuLoad.ToolTipText = MessageMgr.GetText("MenuOpen")

        '全てを選択 cmenuSelectAll
        cmenuSelectAll.Text = MessageMgr.GetText("SelectAll")
        cmenuSelectAll.ToolTipText = MessageMgr.GetText("SelectAll")
    End Sub


#Region "画像ファイル管理"
    ''' <summary>
    ''' Ensures the common data folder exists. If the settings file is missing, it writes the
    ''' current root back through SetRegisteredImageRoot so the file gets created. It then creates
    ''' the save folder if needed.
    ''' </summary>
    Private Sub InitializeFileState()
        If IsExistDirectory(RegisteredImage.GetCommonDataDir()) = False Then
            CreateDirectory(RegisteredImage.GetCommonDataDir())
        End If

        If IsExistFile(RegisteredImage.GetRegisteredImageSettingPath()) = False Then
            RegisteredImage.SetRegisteredImageRoot(RegisteredImage.GetRegisteredImageRoot())
        End If
        Dim saveDir As String = RegisteredImage.GetRegisteredImageDir()
        If IsExistDirectory(saveDir) = False Then
            CreateDirectory(saveDir)
        End If
    End Sub
    ''' <summary>
    ''' Reloads m_fileList from the current registered-image folder and refreshes the two folder
    ''' labels. It does not touch the list view; UpdateImage must follow.
    ''' </summary>
    Private Sub UpdateFileList()
        Dim saveDir As String = RegisteredImage.GetRegisteredImageDir()

        lblRegImageDir.Text = RegisteredImage.GetRegisteredImageRoot(-1)
        lblRegImageSubDir.Text = RegisteredImage.GetRegisteredSubDir(-1)

        ' Sorting by path fixes the index order that RetrieveVirtualItem, the selection helpers
        ' and the thumbnail cache all rely on.
        m_fileList = FileMeasureControl.CreateFileMeasureList(saveDir)
        m_fileList.Sort(New ImageFile.ImageFile_PathComparer)

    End Sub
    ''' <summary>
    ''' Rebuilds the view from m_fileList. Selections are cleared and virtual mode is switched off
    ''' while the list and image list are reset, then switched back on, so items and thumbnails are
    ''' fetched again through RetrieveVirtualItem.
    ''' </summary>
    Private Sub UpdateImage()
        lstImage.SelectedIndices.Clear()
        lstImage.VirtualMode = False
        BeginEdit()

        'ちらつき防止
        lstImage.SuspendLayout()
        lstImage.BeginUpdate()

        lstImage.Clear()
        ' The virtual size always comes from m_fileList, which re-aligns the view after deletes
        ' that changed VirtualListSize by hand.
        lstImage.VirtualListSize = m_fileList.Count

        imglstRegImage.Images.Clear()
        ' Clearing and resizing the image list throws away all cached thumbnails, so a size change
        ' forces them to be regenerated at the new size.
        imglstRegImage.ImageSize = New System.Drawing.Size(m_iconSize, m_iconSize)
        ' Slot 0 is reserved for the error image; file i's thumbnail lands in slot i + 1.
        imglstRegImage.Images.Add(My.Resources.memError)

        lstImage.EndUpdate()
        lstImage.ResumeLayout()
        lstImage.VirtualMode = True
        EndEdit()
    End Sub

    ''' <summary>
    ''' With two or more selected, save and delete depend on at least one selected index mapping to
    ''' a file, and rename is always off. With zero or one selected, all three follow whether
    ''' exactly one valid file is selected.
    ''' </summary>
    Private Sub UpdateButtonState()
        If IsMultiSelect Then
            '複数選択時
            Dim fileList As List(Of ImageFile) = GetCheckedFiles()
            If fileList.Count > 0 Then
                btnSave.Enabled = True
                cmenuSave.Enabled = True

                btnDelete.Enabled = True
                cmenuDelete.Enabled = True
            Else
                btnSave.Enabled = False
                cmenuSave.Enabled = False

                btnDelete.Enabled = False
                cmenuDelete.Enabled = False
            End If
            btnRename.Enabled = False
            cmenuRename.Enabled = False
        Else
            '単一選択時
            Dim selFile As ImageFile = GetSelectedFile()
            If selFile IsNot Nothing Then
                btnSave.Enabled = True
                cmenuSave.Enabled = True

                btnRename.Enabled = True
                cmenuRename.Enabled = True

                btnDelete.Enabled = True
                cmenuDelete.Enabled = True
            Else
                btnSave.Enabled = False
                cmenuSave.Enabled = False

                btnRename.Enabled = False
                cmenuRename.Enabled = False

                btnDelete.Enabled = False
                cmenuDelete.Enabled = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns a file only when exactly one index is selected and it lies inside m_fileList;
    ''' otherwise Nothing.
    ''' </summary>
    Private Function GetSelectedFile() As ImageFile
        If lstImage.SelectedIndices.Count <> 1 Then
            Return Nothing
        End If
        Dim tmpIndex As Integer = lstImage.SelectedIndices(0)
        If tmpIndex < 0 OrElse m_fileList.Count <= tmpIndex Then
            Return Nothing
        Else
            Return m_fileList(tmpIndex)
        End If

    End Function

    Private Function GetFileByIndex(index As Integer) As ImageFile
        If index < 0 OrElse m_fileList.Count <= index Then
            Return Nothing
        End If
        Return m_fileList(index)
    End Function

    ''' <summary>
    ''' Selected indices outside m_fileList are skipped, so the result can be shorter than the
    ''' selection.
    ''' </summary>
    Private Function GetCheckedFiles() As List(Of ImageFile)
        Dim retList As New List(Of ImageFile)
        Dim tmpFinfo As ImageFile
        Dim tmpIndex As Integer
        For Each tmpIndex In lstImage.SelectedIndices
            tmpFinfo = GetFileByIndex(tmpIndex)
            If tmpFinfo IsNot Nothing Then
                retList.Add(tmpFinfo)
            End If
        Next
        Return retList
    End Function

    ''' <summary>複数選択中かを返す</summary>
    Private ReadOnly Property IsMultiSelect() As Boolean
        Get
            Return lstImage.SelectedIndices.Count >= 2
        End Get
    End Property

    ''' <summary>
    ''' 選択ファイルを保存する
    ''' </summary>
    ''' <returns>存在しなければFalse</returns>
    ''' <remarks></remarks>
    Private Function SaveSelectedImage(ByVal dirPath As String) As Boolean
        Dim tInfo As ImageFile = GetSelectedFile()
        If tInfo Is Nothing Then
            Return False
        End If
        ' Declining the overwrite prompt returns True, so the caller shows no error for a skipped
        ' file. False means nothing was selected or the copy failed.
        If tInfo.IsExistCopyTo(dirPath) Then
            Dim msg As String = """{0}""{1}" & vbCrLf & "{2}"
            msg = String.Format(msg, tInfo.FileName, MessageMgr.GetText("SaveOverwriteConfirm1"), MessageMgr.GetText("SaveOverwriteConfirm2"))
            If MessageMgr.ShowConfirmDialog(Me, msg, New String() {}, "SaveOverwriteTitle") <> Windows.Forms.DialogResult.Yes Then
                Return True
            End If
        End If
        Return tInfo.CopyTo(dirPath)
    End Function

    ''' <summary>
    ''' チェック済ファイルを保存する
    ''' </summary>
    ''' <returns>全て成功時のみTrue、失敗時及びファイル無し時にFalse</returns>
    ''' <remarks></remarks>
    Private Function SaveCheckedImage(ByVal dirPath As String) As Boolean
        ' VB's And does not short-circuit, so every remaining file is still copied after a
        ' failure. Files skipped at the overwrite prompt do not affect the result, and an empty
        ' selection returns True.
        Dim checkedList As List(Of ImageFile) = GetCheckedFiles()

        Dim retBool As Boolean = True
        For Each tInfo As ImageFile In checkedList
            If tInfo.IsExistCopyTo(dirPath) Then
                Dim msg As String = """{0}""{1}" & vbCrLf & "{2}"
                msg = String.Format(msg, tInfo.FileName, MessageMgr.GetText("SaveOverwriteConfirm1"), MessageMgr.GetText("SaveOverwriteConfirm2"))
                If MessageMgr.ShowConfirmDialog(Me, msg, New String() {}, "SaveOverwriteTitle") <> Windows.Forms.DialogResult.Yes Then
                    Continue For
                End If
            End If
            retBool = retBool And tInfo.CopyTo(dirPath)
        Next
        Return retBool
    End Function


    ''' <summary>
    ''' Only an explicit No at the confirmation stops the delete. A failed Remove leaves the file in
    ''' m_fileList and shows an error.
    ''' </summary>
    Private Sub DeleteSelectedImage()
        Dim tInfo As ImageFile = GetSelectedFile()
        If tInfo Is Nothing Then
            MessageMgr.ShowWarnningDialog(Me, "MessageWarnningRegImageSelect", "FlowWarnTitle")
            Exit Sub
        End If
        If MessageMgr.ShowConfirmDialog(Me, "MessageWarnningRegImageDelete", "FlowWarnTitle") = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        ' The virtual size is lowered before removal. btnDelete_Click then calls UpdateImage,
        ' which resets it to m_fileList.Count either way.
        lstImage.VirtualListSize -= 1
        If tInfo.Remove() Then
            m_fileList.Remove(tInfo)
        Else
            MessageMgr.ShowErrorDialog(Me, "MessageErrorDeleteItem", "FlowErrorTitle")
        End If
    End Sub

    ''' <summary>
    ''' Deletes every selected file after one confirmation. Files whose Remove fails stay in
    ''' m_fileList and raise an error dialog each.
    ''' </summary>
    Private Sub DeleteCheckedImage()
        Dim checkedList As List(Of ImageFile) = GetCheckedFiles()
        If checkedList.Count <= 0 Then
            MessageMgr.ShowWarnningDialog(Me, "MessageWarnningRegImageSelect", "FlowWarnTitle")
            Exit Sub
        End If

        If MessageMgr.ShowConfirmDialog(Me, "MessageWarnningRegImageDelete", "FlowWarnTitle") = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        lstImage.VirtualListSize -= checkedList.Count

        ' The "ImageDelete" check flag is cleared before and after the loop, so the check state
        ' used by ShowErrorDialogCheck covers only this batch.
        MessageMgr.ClearMessageBoxCheckFlag("ImageDelete")
        For Each tInfo As ImageFile In checkedList
            If tInfo.Remove() Then
                m_fileList.Remove(tInfo)
            Else
                MessageMgr.ShowErrorDialogCheck(Me, "{0}", New String() {"MessageErrorDeleteItem"}, "FlowErrorTitle", "ImageDelete")
            End If
        Next
        MessageMgr.ClearMessageBoxCheckFlag("ImageDelete")
    End Sub

    ''' <summary>
    ''' Adds every index from 0 to VirtualListSize - 1 that is not already selected.
    ''' </summary>
    Private Sub SelectAll()
        For tInd As Integer = 0 To lstImage.VirtualListSize - 1
            If lstImage.SelectedIndices.Contains(tInd) Then
                Continue For
            End If
            lstImage.SelectedIndices.Add(tInd)
        Next
    End Sub

    Private Function GetTimeFileName() As String
        ' Year-month-day_hour-minute-second-millisecond with hyphens and an underscore only, so
        ' the result is usable as a file name and names made a millisecond apart still differ.
        Return Now.ToString("yyyy-MM-dd_HH-mm-ss-fff")
    End Function
#End Region

#Region "画像ファイル管理　登録処理"
    ''' <summary>
    ''' Asks for a name, seeded with defaultName, and registers the image from measureType under it.
    ''' The list is reloaded after OK whether or not registration succeeded.
    ''' </summary>
    Private Sub ImageRegist(measureType As IMeasure, defaultName As String)
        'Imageの登録
        Using imageNameForm As New StringSetForm(MessageMgr.GetText("RegisteredImage"), MessageMgr.GetText("MessageRegisteredImageName"), "", defaultName)
            'テキストボックス入力制限
            imageNameForm.MaxLength = FileControl.FileNameMaxLength

            ' Must be set before the dialog opens, because TextValidating reads it to check for an
            ' existing registered image with the same name.
            m_tmpMeasureType = measureType
            AddHandler imageNameForm.TextValidating, AddressOf TextValidating
            If imageNameForm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                If Not measureType.ImageRegist(imageNameForm.TextString) Then
                    MessageMgr.ShowErrorDialog(Me, "MessageErrorRegImage", "ErrorTitle")
                End If
                UpdateFileList()
                UpdateImage()
                UpdateButtonState()
            End If
            ' The handler is detached and the field cleared so the next registration starts with
            ' its own measurement source.
            RemoveHandler imageNameForm.TextValidating, AddressOf TextValidating
            m_tmpMeasureType = Nothing
        End Using
    End Sub
    Private m_tmpMeasureType As IMeasure
    ''' <summary>
    ''' Validates a proposed registration name. An invalid file name is rejected with a warning. A
    ''' name that already has a registered image is accepted only if the user answers Yes to
    ''' overwriting.
    ''' </summary>
    Private Sub TextValidating(sender As Object, e As ValueChangeEventArgs)
        If Not FileControl.IsValidFileName(e.NewValue) Then
            MessageMgr.ShowWarnningDialog(Me, "MessageWarnningCheckVarComment", "ErrorTitle")
            e.Cancel = True
            Exit Sub
        End If


        If m_tmpMeasureType.IsExistRegisteredImage(e.NewValue) Then
            Dim msg As String = System.IO.Path.GetFileName(m_tmpMeasureType.GetRegisterImagePath(e.NewValue)) + MessageMgr.GetText("SaveOverwriteConfirm1") + vbCrLf + MessageMgr.GetText("SaveOverwriteConfirm2")

            If MessageMgr.ShowConfirmDialog(Me, msg, New String() {}, "SaveOverwriteTitle") <> Windows.Forms.DialogResult.Yes Then
                e.Cancel = True
            End If
        End If
    End Sub
#End Region

#Region "更新状態管理"
    Private m_isSuspend As Boolean = False
    Private m_dispAll As Boolean = False
    Private ReadOnly Property IsSuspend() As Boolean
        Get
            Return m_isSuspend
        End Get
    End Property
    Private Sub BeginEdit()
        m_isSuspend = True
    End Sub

    Private Sub EndEdit()
        m_isSuspend = False
    End Sub
#End Region

#Region "コントロールイベント"
    ''' <summary>
    ''' Draws a 16-pixel size grip in the panel's bottom-right corner. For example, a 300 x 40
    ''' client area gives the rectangle (284, 24, 16, 16).
    ''' </summary>
    Private Sub pnlButton_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlButton.Paint
        Dim rect As Rectangle

        rect = New Rectangle(Me.pnlButton.ClientSize.Width - SIZEGRIP_SIZE, Me.pnlButton.ClientSize.Height - SIZEGRIP_SIZE, SIZEGRIP_SIZE, SIZEGRIP_SIZE)
        'テーマが適用されている場合とそうでない場合とで描画方法を変える
        '・参考：http://msdn.microsoft.com/ja-jp/library/system.windows.forms.visualstyles.visualstyleelement.status.gripper(v=VS.90).aspx
        If Application.RenderWithVisualStyles AndAlso _
            System.Windows.Forms.VisualStyles.VisualStyleRenderer.IsElementDefined(System.Windows.Forms.VisualStyles.VisualStyleElement.Status.Gripper.Normal) Then
            If m_sizeGripRenderer Is Nothing Then
                m_sizeGripRenderer = New System.Windows.Forms.VisualStyles.VisualStyleRenderer(System.Windows.Forms.VisualStyles.VisualStyleElement.Status.Gripper.Normal)
            End If

            m_sizeGripRenderer.DrawBackground(e.Graphics, rect)
        Else
            ControlPaint.DrawSizeGrip(e.Graphics, Me.BackColor, rect)
        End If


    End Sub

    ''' <summary>
    ''' Builds each virtual item on demand. An index outside m_fileList gets an empty item.
    ''' Otherwise the item uses the file name and thumbnail slot index + 1, or slot 0 from
    ''' PREV_IMG_MAX onward.
    ''' </summary>
    Private Sub lstImage_RetrieveVirtualItem(ByVal sender As Object, ByVal e As System.Windows.Forms.RetrieveVirtualItemEventArgs) Handles lstImage.RetrieveVirtualItem
        Dim ind As Integer = e.ItemIndex
        If ind < 0 OrElse m_fileList.Count <= ind Then
            e.Item = New ListViewItem
            Exit Sub
        End If
        Dim imgInd As Integer = ind + 1
        If ind >= PREV_IMG_MAX Then
            '最大枚数以降は無名１枚をインデックス０に登録しておいてソレを再利用する
            imgInd = 0
        End If
        ' Thumbnails are made in index order from the first missing one up to the requested index,
        ' so slot k + 1 always holds file k. For example, with only the error image present (count
        ' 1), a request for index 5 fills slots 1 to 6 with files 0 to 5. For slot 0 this test is
        ' false, so nothing is generated.
        If imglstRegImage.Images.Count <= imgInd AndAlso imglstRegImage.Images.Count >= 1 Then
            'プレビューイメージがない場合呼ばれる
            '4000MBまでメモリ使用させるとオーバーフローが出る
            Dim startInd As Integer = imglstRegImage.Images.Count - 1
            For i As Integer = startInd To ind
                Dim newBitmap As Bitmap
                newBitmap = m_fileList(i).GetPreviewImage(0, imglstRegImage.ImageSize.Width, imglstRegImage.ImageSize.Height)
                imglstRegImage.Images.Add(newBitmap)
            Next
        End If

        ' The item is built only if the event still has none.
        If e.Item Is Nothing Then
            e.Item = New ListViewItem(m_fileList(e.ItemIndex).FileName)
            e.Item.ImageIndex = imgInd
        End If
    End Sub

    Private Sub lstImage_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstImage.SelectedIndexChanged
        UpdateButtonState()
    End Sub

    Private Sub lstImage_VirtualItemsSelectionRangeChanged(sender As Object, e As System.Windows.Forms.ListViewVirtualItemsSelectionRangeChangedEventArgs) Handles lstImage.VirtualItemsSelectionRangeChanged
        UpdateButtonState()
    End Sub

    Private Sub tbarImageSize_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbarImageSize.ValueChanged
        ' For example, a trackbar value of 2 gives 128-pixel thumbnails. UpdateImage then rebuilds
        ' the image list at that size.
        m_iconSize = tbarImageSize.Value * 64
        ' Mono raises this for the designer's Value = 1 (.NET sets it at Minimum without an event), before the list exists.
        If m_fileList Is Nothing Then Return
        UpdateImage()
    End Sub

    Private Sub picZoomIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picZoomIn.Click
        ' Steps by SmallChange while below the maximum. Setting Value raises ValueChanged, which
        ' resizes the thumbnails.
        If tbarImageSize.Value < tbarImageSize.Maximum Then
            tbarImageSize.Value += tbarImageSize.SmallChange
        End If
    End Sub

    Private Sub picZoomOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picZoomOut.Click
        If tbarImageSize.Value > tbarImageSize.Minimum Then
            tbarImageSize.Value -= tbarImageSize.SmallChange
        End If
    End Sub

    ''' <summary>
    ''' Register-mode entry point: registers the image from RegsterData, defaulting to a timestamp
    ''' name.
    ''' </summary>
    Private Sub btnRegist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegist.Click
        '現在取得できている最新計測画像（GetLastestImage）を登録する
        ImageRegist(m_minfo, GetTimeFileName)
    End Sub

    ''' <summary>
    ''' Lets the user choose a new root folder under the common path, with local, USB and RAMDisk
    ''' locations offered. It persists the choice and reloads the list only on OK.
    ''' </summary>
    Private Sub btnSetRegImgRootDir_Click(sender As System.Object, e As System.EventArgs) Handles btnSetRegImgRootDir.Click
        Using dirForm As New FZ_CustomControl.FolderExplorer()
            ' ローカルPCとUSB動作DISK
            dirForm.IsLocalPC = True
            dirForm.IsUSBMemory = True
            ' RAMDisk
            dirForm.ExSupportFolder = New String() {"RAMDisk"}
            Dim rootFolder As String = GetFzPath(FzPathKind.Common)
            dirForm.RootFolder = rootFolder
            dirForm.ShowInTaskbar = False
            dirForm.MinimizeBox = False
            dirForm.MaximizeBox = False
            dirForm.ControlBox = False

            ' 初期設定ディレクトリ
            dirForm.SelectedFolder = RegisteredImage.GetRegisteredImageRoot()
            If (dirForm.ShowDialog(Me) = Windows.Forms.DialogResult.OK) Then
                RegisteredImage.SetRegisteredImageRoot(dirForm.SelectedFolder)
                UpdateFileList()
                UpdateImage()
            End If
        End Using
    End Sub
    ''' <summary>
    ''' Picks the subfolder below the current root and saves it on OK. The list is reloaded even on
    ''' cancel.
    ''' </summary>
    Private Sub btnSetRegImgDir_Click(sender As System.Object, e As System.EventArgs) Handles btnSetRegImgDir.Click
        Using dlg As New FolderExplorerEx(RegisteredImage.GetRegisteredImageRoot(-1))
            '初期設定
            dlg.SelectedFolder = RegisteredImage.GetRegisteredSubDir(-1)
            ' ダイアログ表示
            If (dlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK) Then
                RegisteredImage.SetRegisteredSubDir(dlg.SelectedFolder, -1)
            End If
            UpdateFileList()
            UpdateImage()
        End Using
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoad.Click, cmenuLoad.Click
        '’開く’ cmenuLoad,btnLoad
        Dim selectedDir As String = ""     'NOTE 記録メディアのパス
        Using tFolderExplorer As New FZ_CustomControl.FolderExplorer()
            tFolderExplorer.IsLocalPC = True
            tFolderExplorer.IsUSBMemory = True    ' ローカルPCとUSB動作DISK
            tFolderExplorer.ExSupportFolder = New String() {"RAMDisk"}    ' RAMDisk
            tFolderExplorer.RootFolder = GetFzPath(FzPathKind.Common)
            tFolderExplorer.ShowInTaskbar = False
            tFolderExplorer.MinimizeBox = False
            tFolderExplorer.MaximizeBox = False
            tFolderExplorer.ControlBox = False

            If tFolderExplorer.ShowDialog(Me) = DialogResult.Cancel Then
                Exit Sub
            Else
                selectedDir = tFolderExplorer.SelectedFolder
            End If
        End Using

        ' Full paths are compared in upper case, so loading from the current registered-image
        ' folder is refused whatever the letter case.
        If System.IO.Path.GetFullPath(selectedDir).ToUpper = System.IO.Path.GetFullPath(RegisteredImage.GetRegisteredImageDir()).ToUpper Then
            'ロード元と保存先が同じ場合
            MessageMgr.ShowErrorDialog(Me, "MessageErrorLoadRegImageDir", "MessageErrorTitle")
            Exit Sub
        End If

        Dim loadList As List(Of ImageFile) = FileMeasureControl.CreateFileMeasureList(selectedDir)
        loadList.Sort(New ImageFile.ImageFile_PathComparer)

        ' An empty source folder is reported and nothing is registered.
        If loadList.Count <= 0 Then
            MessageMgr.ShowErrorDialog(Me, "MessageErrorLoadRegImageNoFile", "MessageErrorTitle")
            Exit Sub
        End If

        Dim retResult As DialogResult = DialogResult.Yes
        ' Clearing the flag starts the batch fresh. retResult is passed back into each prompt
        ' along with this key, so an earlier answer can apply to later files.
        MessageMgr.ClearMessageBoxCheckFlag(DIALOG_IDENT_REGLOAD)
        Dim tSucceeded As Boolean = True
        For Each tFInfo As ImageFile In loadList
            ' Files that report they cannot be registered are skipped silently.
            If Not tFInfo.CanRegister Then
                'bfz推奨にともない対応
                Continue For
            End If

            ' Each file is registered under its name without extension, so the overwrite check
            ' uses that same name.
            If tFInfo.IsExistRegisteredImage(tFInfo.FileNameWithoutExtension) Then
                '上書き時の処理

                Dim msg As String = """{0}""{1}" & vbCrLf & "{2}"
                msg = String.Format(msg, tFInfo.FileName, MessageMgr.GetText("SaveOverwriteConfirm1"), MessageMgr.GetText("SaveOverwriteConfirm2"))
                retResult = MessageMgr.ShowConfirmDialogCheck(Me, msg, New String() {}, "SaveOverwriteTitle", retResult, DIALOG_IDENT_REGLOAD)
                If retResult <> DialogResult.Yes Then
                    Continue For
                End If
            End If
            ' And does not short-circuit: every file is still attempted after a failure, and a
            ' single error dialog follows the loop.
            tSucceeded = tSucceeded And tFInfo.ImageRegist(tFInfo.FileNameWithoutExtension)
        Next
        If Not tSucceeded Then
            MessageMgr.ShowErrorDialog(Me, "LoadErrorRead", "MessageErrorTitle")
        End If
        UpdateFileList()
        UpdateImage()
        UpdateButtonState()
    End Sub

    ''' <summary>
    ''' Saves into the chosen folder: with two or more selected, all valid selected files; otherwise
    ''' the single selected file. A False result shows one error.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click, cmenuSave.Click
        '’保存’ cmenuSave,btnSave
        Using tFolderExplorer As New FZ_CustomControl.FolderExplorer()
            tFolderExplorer.IsLocalPC = True
            tFolderExplorer.IsUSBMemory = True    ' ローカルPCとUSB動作DISK
            tFolderExplorer.ExSupportFolder = New String() {"RAMDisk"}    ' RAMDisk
            tFolderExplorer.RootFolder = GetFzPath(FzPathKind.Common)

            tFolderExplorer.ShowInTaskbar = False
            tFolderExplorer.MinimizeBox = False
            tFolderExplorer.MaximizeBox = False
            tFolderExplorer.ControlBox = False

            '保存ダイアログ表示
            If tFolderExplorer.ShowDialog(Me) = DialogResult.OK Then
                Dim ret As Boolean = True
                If IsMultiSelect Then
                    ret = SaveCheckedImage(tFolderExplorer.SelectedFolder)
                Else
                    ret = SaveSelectedImage(tFolderExplorer.SelectedFolder)
                End If
                If Not ret Then
                    MessageMgr.ShowErrorDialog(Me, "MessageErrorSaveRegImage", "MessageErrorTitle")
                End If
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Renames the single selected file. The dialog checks only that the name is valid; a clash
    ''' with an existing registered image shows up afterwards as a rename-failure warning.
    ''' </summary>
    Private Sub btnRename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRename.Click, cmenuRename.Click
        '’名前の変更’ cmenuRename,btnRename

        Dim tInfo As ImageFile = GetSelectedFile()
        If tInfo Is Nothing Then
            Exit Sub
        End If
        Using nameForm As New StringSetForm(MessageMgr.GetText("MenuRename"), "", "", tInfo.FileNameWithoutExtension)
            'テキストボックス入力制限
            nameForm.MaxLength = FileControl.FileNameMaxLength

            AddHandler nameForm.TextValidating, AddressOf Rename_TextValidating
            '名前設定
            If nameForm.ShowDialog = DialogResult.OK Then
                ' An unchanged name exits here, inside the Using, so the refresh at the end is
                ' skipped.
                If tInfo.FileNameWithoutExtension = nameForm.TextString Then
                    Exit Sub
                End If
                Dim renameRet = False


                ' Rename is attempted only when no registered image already has the new name.
                ' Otherwise renameRet stays False and the warning is shown.
                If Not tInfo.IsExistRegisteredImage(nameForm.TextString) Then
                    'リネーム可
                    renameRet = tInfo.Rename(nameForm.TextString)
                End If

                If Not renameRet Then
                    MessageMgr.ShowWarnningDialog(Me, MessageMgr.GetText("FZ_CustomControl", "FILEEX_RENAMEERR"), New String() {}, "ErrorTitle")
                End If
            End If
        End Using
        UpdateImage()
        UpdateButtonState()
    End Sub

    ''' <summary>
    ''' Deletes all selected files when two or more are selected, otherwise the single one. Then it
    ''' rebuilds the view so its size matches m_fileList again.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click, cmenuDelete.Click
        '’削除’ cmenuDelete,btnDelete
        If IsMultiSelect Then
            DeleteCheckedImage()
        Else
            DeleteSelectedImage()
        End If

        UpdateImage()
        UpdateButtonState()
    End Sub

    ''' <summary>
    ''' Registers the latest measurement image under a timestamp default name.
    ''' </summary>
    Private Sub btnAddLastImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddLastImage.Click, cmenuAddLastImage.Click
        '‘最新計測画像’を登録  cmenuAddLastImage,btnAddLastImage
        Dim measureInfo As IMeasure = New LatestImageMeasure()
        ImageRegist(measureInfo, GetTimeFileName())
    End Sub

    ''' <summary>
    ''' Lets the user pick an image or logging image and registers it.
    ''' </summary>
    Private Sub btnAddFileImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddFileImage.Click, cmenuAddFileImage.Click
        '’ファイル選択’から参照登録 cmenuAddFileImage,btnAddFileImage 
        Using dlg As New FZ_CustomControl.FileExplorer()
            '画像ファイルフィルタ
            dlg.Filter = MessageMgr.GetText("SelectImageAllFiles") & "|*.bmp;*.jpg;*.png;*.ifz;*.bfz;*.jfz;*.pfz;*.byr|" _
                & MessageMgr.GetText("SelectImageBitmap") & "|*.bmp;*.bfz|" _
                & MessageMgr.GetText("SelectImageJpeg") & "|*.jpg;*.jfz;*.[bfz]|" _
                & MessageMgr.GetText("SelectImagePNG") & "|*.png;*.pfz;*.[bfz]|" _
                & MessageMgr.GetText("SelectImageFZLoggingImage") & "|*.ifz;*.bfz;*.jfz;*.pfz;*.byr"
            ' The filter string defines five groups, all supported formats first. FilterIndex 0 is
            ' passed as is.
            dlg.FilterIndex = 0

            ' 記録画像とデータを選択可として、登録済み画像は選択不可にする。
            dlg.IsImage = False
            dlg.IsLocalPC = True
            dlg.IsMem = True
            dlg.IsUSBMemory = True
            dlg.ShowLoggingImage = True
            dlg.ShowRegisteredImage = False
            dlg.PreviewEnabled = True
            ' RAMDisk
            dlg.ExSupportFolder = New String() {"RAMDisk"}

            dlg.ModeOpen = True
            dlg.RootFolder = GetFzPath(FzPathKind.Common)
            dlg.ShowInTaskbar = False
            dlg.MinimizeBox = False
            dlg.MaximizeBox = False
            dlg.ControlBox = False

            If dlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                Dim measureInfo As IMeasure = Nothing
                Dim tName As String = ""

                Select Case dlg.SelectedFileKind
                    Case FileExplorer.FileKind.Registered
                        ' 登録済み画像（ロギング画像と同じフォーマットのファイルを登録する）
                        Dim regImagePath As String = IO.Path.Combine(dlg.SelectedFolder, dlg.SelectedFile)

                        ' A registered-format file is wrapped directly and offered under its own
                        ' name without extension. Accepting that name then goes through the
                        ' overwrite prompt in TextValidating.
                        measureInfo = New ImageFile(regImagePath)
                        tName = DirectCast(measureInfo, ImageFile).FileNameWithoutExtension
                        Exit Select
                    Case FileExplorer.FileKind.LoggingImage
                        ' 記録画像
                        '"A01.Ch1.bmp"選択時にはこのファイルを参照するが
                        '同バージョン内の"A01.bmp"も同時に選択されて同じ画像として扱われる
                        'できればこういう不要なファイルが出ないようにしたいが
                        '現状仕様なので現状扱われている方法で参照するようにする

                        ' Bfz対応
                        measureInfo = New LoggingImageMeasure(dlg.SelectedFileIndex)
                        ' Logging images are referenced by their selection index in the dialog and
                        ' get a timestamp default name.
                        tName = GetTimeFileName()
                        Exit Select
                End Select

                ' Any other file kind leaves measureInfo as Nothing, so nothing is registered.
                If measureInfo IsNot Nothing Then
                    'この場合同名ファイルが登録済みの可能性がある
                    'その場合名前で拾って上書きしないと同名ファイル（拡張子違い）が複数上がってしまう
                    ImageRegist(measureInfo, tName)
                End If
            End If
        End Using

    End Sub

    Private Sub cmenuSelectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmenuSelectAll.Click
        '全てを選択 cmenuSelectAll
        SelectAll()
    End Sub

    ''' <summary>
    ''' Rename check: only file-name validity is tested here; name clashes are handled in
    ''' btnRename_Click.
    ''' </summary>
    Private Sub Rename_TextValidating(sender As Object, e As ValueChangeEventArgs)
        If Not FileControl.IsValidFileName(e.NewValue) Then
            e.Cancel = True
            MessageMgr.ShowWarnningDialog(Me, "MessageWarnningCheckVarComment", "ErrorTitle")
            Exit Sub
        End If
    End Sub

#End Region


End Class
