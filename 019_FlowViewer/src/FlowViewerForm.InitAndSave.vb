' Sets up the flow viewer form, keeps its flow view in step with unit edits, and saves the
' rendered flow as JPEG files. FlowViewerFormInitialize localizes the controls, fills the item
' tree, reads the branch unit identifiers from BranchInfo.ini and then builds the view through
' UpdateFlow. SetFlowStatus and ResetFlow wrap UpdateFlow after edits. The insert, delete and copy
' helpers call SetBranch so that the branch-target parameters of branch units keep pointing at the
' right unit numbers. SaveFlow leaves the dialog result and file name in the checkRet and
' SaveFileName fields, which ImageSaveProcess reads again. Any failure goes through
' DisableFormControl, which sets errInfo.
Imports System.Runtime.InteropServices
Imports FZ_CustomControl
Imports FZ_PanDASupport

Partial Public Class FlowViewerForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''' <Summary>
    ''' フロー編集画面の初期化
    ''' </Summary>
    ''' <Param>なし</Param>
    ''' <Returns>True:成功 False:失敗</Returns>
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Function FlowViewerFormInitialize() As Boolean

        Try
            ' Becomes the return value: False only when the first UpdateFlow fails; exceptions
            ' return False from the Catch block instead.
            Dim moveFlg As Boolean = True

            ' OSがWindowsCEでない場合
            If System.Environment.OSVersion.Platform <> PlatformID.WinCE Then

                ' コントロールのアンカー切り替え
                gpEditFlow.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
                tvwItemList.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)
                btnFlowChart.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
                btnAllView.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
                btnClose.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
            End If

            ' テキストデータファイルの読み込み
            OpenTextData("FlowViewer")

            ' 画面の各テキストを設定する
            Text = GetText("Title")
            ' GetText reads the text data opened just above, so every label lookup here depends on
            ' OpenTextData having run first.
            btnStartFlowEditer.Text = GetText("btnStartFlowEditer")
            btnAllView.Text = GetText("btnAllDisplay")
            btnFlowChart.Text = GetText("btnFlowChart")
            btnClose.Text = GetText("btnClose")

            ' Seven root nodes are added in a fixed order, which fixes the node at each index 0 to
            ' 6, the same range later passed to GetItemList and SetupItemTree.
            tvwItemList.Nodes.Add(GetText("KindMeasurement"))           'Measurement
            tvwItemList.Nodes.Add(GetText("KindImageInput"))            'ImageInput
            tvwItemList.Nodes.Add(GetText("KindImageChange"))           'ImageChange
            tvwItemList.Nodes.Add(GetText("KindSupport"))               'Support
            tvwItemList.Nodes.Add(GetText("KindBranch"))                'Branch
            tvwItemList.Nodes.Add(GetText("KindOutput"))                'Output
            tvwItemList.Nodes.Add(GetText("KindDisplay"))               'Display

            cmnuRenameUnit.Text = GetText("MenuRenameUnit")
            cmnuCopyUnit.Text = GetText("MenuCopyUnit")
            cmnuPasteUnit.Text = GetText("MenuPasteUnit")
            cmnuDeleteUnit.Text = GetText("MenuDeleteUnit")
            cmnuInsertFolder.Text = GetText("MenuInsertFolder")
            cmnuSaveUnit.Text = GetText("MenuSaveUnit")
            cmnuLoadUnit.Text = GetText("MenuLoadUnit")

            ' Each entry holds unit identifiers separated by semicolons; for example "A;B" becomes
            ' a two-element array.
            unitIdentListBlockStart = Split(GetText("BlockStart"), ";")
            unitIdentListBlockEnd = Split(GetText("BlockEnd"), ";")
            unitIdentListBlockUnit = Split(GetText("BlockUnit"), ";")
            unitIdentListBlockTask = Split(GetText("BlockTask"), ";")
            unitIdentListBlockUnitEnd = Split(GetText("BlockUnitEnd"), ";")

            'メニュー
            btnDisabled.Visible = True
            ' The disable-unit button is shown and its context menu item is labelled here rather
            ' than in the block of menu texts above.
            cmnuDisableUnit.Text = GetText("MenuDisableUnit")

            'ファイル作成ボタンの設定
            btnMove.Icon = ImageListMoveEdit.Images(1)

            'フォルダIDの取得
            Dim typeNumList As New ArrayList
            Dim typeNameList As New ArrayList
            ' Called with -1 rather than a category index 0 to 6. The first type name equal to
            ' "Folder" or "FolderStart" becomes folderIdent, which CopyUnitFolder compares against
            ' to count open folders. If neither name appears, folderIdent keeps its previous
            ' value.
            GetItemList(-1, typeNumList, typeNameList)
            For i = 0 To typeNameList.Count - 1
                If typeNameList(i) = "Folder" Then
                    folderIdent = "Folder"
                    Exit For
                ElseIf typeNameList(i) = "FolderStart" Then
                    folderIdent = "FolderStart"
                    Exit For
                End If
            Next

            '分岐ユニットリストの設定
            Dim keyList As New ArrayList
            Dim valueList As New ArrayList
            Dim valueCount As Integer = 0
            Dim value As String
            ' branchFile is kept in a field because SetBranch and InsertUnitProcPrev later read
            ' one section per branch identifier from the same file. Only the values of the
            ' BranchList section are kept; the keys are discarded.
            branchFile = GetCoreRAPath() & "BranchInfo.ini"
            GetProfileData(branchFile, "BranchList", keyList, valueList, valueCount)
            For i = 0 To valueCount - 1
                value = valueList(i).ToString
                branchList.Add(value)
            Next

            'ユニットタイプリストの設定
            Dim procItemIdentList As ArrayList
            Dim procItemNameList As ArrayList
            manager = New FZ_PanDASupport.ProcItemIdentManager()
            ' Each category 0 to 6 gets freshly created lists, so no two categories are handed the
            ' same ArrayList.
            For i As Integer = 0 To 6
                procItemIdentList = New ArrayList
                procItemNameList = New ArrayList
                GetItemList(i, procItemIdentList, procItemNameList)
                manager.SetItemList(i, procItemIdentList, procItemNameList)
            Next
            Dim nameList As New ArrayList
            Dim IDList As New ArrayList
            nameList.Add("")
            IDList.Add("Folder")
            ' Category 7 is filled by hand with a single "Folder" entry, which GetItemList does
            ' not supply.
            manager.SetItemList(7, nameList, IDList)
            ' The tree's image list is built by the manager at 24x24 pixels and then has
            ' ImageList24's first image appended. m_ImageMax is the index of that appended image;
            ' for example, 30 manager images plus 1 gives m_ImageMax = 30.
            Dim ilBaseList As System.Windows.Forms.ImageList = manager.GetImageList(New Size(24, 24))
            ilBaseList.Images.Add(ImageList24.Images(0))
            tvwItemList.ImageList = ilBaseList
            m_ImageMax = tvwItemList.ImageList.Images.Count - 1

            '各ノードをセット
            Call SetupItemTree(0)
            Call SetupItemTree(1)
            Call SetupItemTree(2)
            Call SetupItemTree(3)
            Call SetupItemTree(4)
            Call SetupItemTree(5)
            Call SetupItemTree(6)

            'ノードを展開
            If Not tvwItemList.Nodes(0) Is Nothing Then
                tvwItemList.Nodes(0).Expand()
            End If

            '画像表示画面Class初期化
            ImageWindowS.unitNo = -1
            ' The image window state is reset before the first UpdateFlow, so no earlier unit
            ' number carries over.
            ImageWindowS.subNo = 0

            '初期選択位置の設定
            Split_Width = pbFlowView.Width
            ' These sizes gate ResetFlow, which does nothing while either one is zero or less.
            Split_Height = pbFlowView.Height
            ' When UpdateFlow fails it has already disabled the form and shown a message in its
            ' Catch path, so this method only reports False.
            If Not UpdateFlow() Then
                moveFlg = False
            Else
                SetSelectedUnitNo(0, True)

                ' errInfo is set by DisableFormControl, so when an earlier step has failed the
                ' controls stay disabled even though the method still returns True.
                If errInfo = False Then
                    'ボタンコントロール処理
                    SetButtonControl()

                    'コントロール設定
                    tvwItemList.Enabled = True
                    btnAllView.Enabled = True
                    btnFlowChart.Enabled = True
                    pbFlowView.Enabled = True
                End If
                moveFlg = True
            End If
            Return moveFlg

        Catch ex As Exception
            Dim ErrKind As String
            Dim ErrMSG As String

            '画面上の操作を無効にする
            Call DisableFormControl()

            ' Both messages put the form-close text first. Out of memory maps to FlowError11 and
            ' every other exception to FlowError9; the controls are disabled before the message is
            ' shown.
            If ex.GetType Is GetType(OutOfMemoryException) Then
                ErrKind = GetText("ErrorTitle")
                ErrMSG = GetText("MessageFormClose") + ControlChars.CrLf + GetText("FlowError11")
                FZ_SharedClass.ShowMsg(ErrKind, ErrMSG, ConfirmForm.BUTTON_TYPE.BTN_OK, False)
            Else
                ErrKind = GetText("ErrorTitle")
                ErrMSG = GetText("MessageFormClose") + ControlChars.CrLf + GetText("FlowError9")
                FZ_SharedClass.ShowMsg(ErrKind, ErrMSG, ConfirmForm.BUTTON_TYPE.BTN_OK, False)
            End If
            Return False
        End Try
    End Function

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''' <Summary>
    ''' 画面の状態を更新する
    ''' </Summary>
    ''' <Param name="isAllViewMode">全体表示モードであるか否か</Param>
    ''' <Returns>True:成功 False:失敗</Returns>
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Function UpdateFlow(Optional ByVal isAllViewMode As Boolean = False) As Boolean

        ' The steps run in a fixed order, each reading m_AllUnitList as the previous step left it:
        ' rebuild the list, apply the folder open states, renumber the units, build the
        ' connectors, then size the panel. isAllViewMode reaches every step except the
        ' renumbering.
        Try
            '全てのユニットを設定
            If Not SetAllUnitList(m_AllUnitList) Then
                ' A False result from SetAllUnitList returns without a message and without
                ' disabling the form, unlike the exception path below.
                Return False
            End If

            'フォルダの開閉状態を取得する
            Call ExpandControl(m_AllUnitList, isAllViewMode)

            'unitNoの再設定
            Call RefreshControl(m_AllUnitList)

            'コネクタのセット
            Call InitialConnecter(m_AllUnitList, isAllViewMode)

            'Unitの描画サイズ取得
            Call SetPanelSize(m_AllUnitList, isAllViewMode)

            Return True
        Catch ex As Exception
            Dim ErrKind As String
            Dim ErrMSG As String

            '画面上の操作を無効にする
            Call DisableFormControl()

            ' Same split as in initialization, but here the error text comes first and the close
            ' text second.
            If ex.GetType Is GetType(OutOfMemoryException) Then
                ErrKind = GetText("ErrorTitle")
                ErrMSG = GetText("FlowError11") + ControlChars.CrLf + GetText("MessageClose")
                FZ_SharedClass.ShowMsg(ErrKind, ErrMSG, ConfirmForm.BUTTON_TYPE.BTN_OK, False)
            Else
                ErrKind = GetText("ErrorTitle")
                ErrMSG = GetText("FlowError9") + ControlChars.CrLf + GetText("MessageClose")
                FZ_SharedClass.ShowMsg(ErrKind, ErrMSG, ConfirmForm.BUTTON_TYPE.BTN_OK, False)
            End If
            Return False
        End Try
    End Function

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''' <Summary>
    ''' フローの編集
    ''' </Summary>
    ''' <Param>なし</Param>
    ''' <Returns>なし</Returns>
    ''' <Remarks>
    ''' ユニットの追加,削除,保存時に使用する
    ''' </Remarks>
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub SetFlowStatus(ByVal unitNo As Integer, ByVal clearFlg As Boolean)

        ' The form is closed when the rebuild fails. A unitNo of -1 keeps the current selection
        ' instead of selecting a unit.
        If Not UpdateFlow() Then
            Me.Close()
        Else

            If unitNo <> -1 Then
                SetSelectedUnitNo(unitNo, True)
            End If

            'メモリの残量をチェックする
            FZ_SharedClass.CheckMemoryRemain()

            ' clearFlg empties the copy list and resets the paste flag, so pasting cannot use unit
            ' numbers from before the edit.
            If clearFlg Then
                'コピー、貼り付け機能処理を初期化する
                If Not copyItemList Is Nothing Then
                    copyItemList.Clear()
                End If
                pasteFlg = False
            End If

            '移動モードでない場合
            If movMode = False Then

                'ボタンのコントール
                Call SetButtonControl()
            End If
        End If
    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''' <Summary>
    ''' フローの再描画
    ''' </Summary>
    ''' <Param>なし</Param>
    ''' <Returns>なし</Returns>
    ''' <Remarks>
    ''' ユニットの追加,削除時に使用する
    ''' </Remarks>
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub ResetFlow()

        ' Without a drawable area, no rebuild is attempted. This relies on Split_Width and
        ' Split_Height having been set in initialization.
        If Split_Width <= 0 Or Split_Height <= 0 Then
            Exit Sub
        End If
        ' Passing -1 leaves the selection untouched and clears the copy state. The loop below then
        ' marks the units again on the rebuilt list, which requires every index in selectedUnit to
        ' still exist there.
        Call SetFlowStatus(-1, True)

        '選択状態を更新
        For i As Integer = 0 To selectedUnit.Count - 1
            m_AllUnitList(selectedUnit(i)).Selected = True
        Next

        'フロー画像の更新
        RefreshPanel()

        ' The image window follows the lowest selected unit number.
        ImageWindowS.unitNo = Common.GetMinValueOfList(selectedUnit)
    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''' <Summary>
    ''' フォームに属するコントロールを操作不能にする
    ''' </Summary>
    ''' <Param>なし</Param>
    ''' <Returns>なし</Returns>
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub DisableFormControl()

        'エラー発生
        errInfo = True

        'ボタンのコントロールを設定不可にする
        SetButtonEnable(btnAdd, False)              '追加
        ' Every editing button is disabled, and errInfo above stops initialization from turning
        ' the controls back on.
        SetButtonEnable(btnCopy, False)             'コピー
        SetButtonEnable(btnPaste, False)            '貼り付け
        SetButtonEnable(btnInsert, False)           '挿入
        SetButtonEnable(btnDelete, False)           '削除
        SetButtonEnable(btnRename, False)           '名称変更
        SetButtonEnable(btnNewFolder, False)        '新規フォルダ作成
        SetButtonEnable(btnSave, False)             '保存
        SetButtonEnable(btnLoad, False)             '読込
        SetButtonEnable(btnSearchUp, False)         '探索前
        SetButtonEnable(btnSearchDown, False)       '探索後
        SetButtonEnable(btnAllView, False)          '全体表示
        SetButtonEnable(btnFlowChart, False)        'フローチャート
        SetButtonEnable(btnMove, False)             '移動モードへの変更
        SetButtonEnable(btnDisabled, False)         'ユニットの無効化
        ' The disabled icon of the move button matches the current mode: image 0 outside move mode
        ' and image 2 inside it, while initialization sets the normal icon to image 1.
        If movMode = False Then
            btnMove.IconDisabled = ImageListMoveEdit.Images(0)
        Else
            btnMove.IconDisabled = ImageListMoveEdit.Images(2)
        End If

        'コントロールの設定を使用不可にする
        tvwItemList.Enabled = False                 'ツリービュー
        pbFlowView.Enabled = False                  'フロー画面
        scrollBarH.Enabled = False
        scrollBarV.Enabled = False

        'フロー画像の更新
        Call ClearPicture()

    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''' <Summary>
    ''' フローのセーブ
    ''' </Summary>
    ''' <Param>なし</Param>
    ''' <Returns>True:成功 False:失敗</Returns>
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Function SaveFlow() As Boolean

        Dim ErrKind As String
        Dim ErrMSG As String
        ' ErrKind and ErrMSG are declared outside the Try because both the remote check and the
        ' Catch block use them.
        Try
            'Remote操作かどうかの検査
            If IsRemoteOperation() = 1 Then
                ErrKind = GetText("ErrorTitle")
                ErrMSG = GetText("ErrorRemote")
                FZ_SharedClass.ShowMsg(ErrKind, ErrMSG, ConfirmForm.BUTTON_TYPE.BTN_OK, False)
                ' A remote operation shows a message and returns True, so callers cannot tell it
                ' apart from a successful save.
                Return True
            End If
            Using fc_dialog As New FileExplorer()
                fc_dialog.Filter = GetText("ImageFile")
                fc_dialog.Text = GetText("FileConfirmForm")
                fc_dialog.FilterIndex = 0
                fc_dialog.ModeOpen = False
                Dim strExs As String() = {"RAMDISK"}
                fc_dialog.ExSupportFolder = strExs
                fc_dialog.RootFolder = GetFzPath(FzPathKind.ePathKindFz)
                ' The proposed file name embeds the scene number; scene 3 gives "Scene3Flow.JPG".
                fc_dialog.SelectedFile = "Scene" + GetSceneNo().ToString() + "Flow.JPG"

                '表示
                checkRet = fc_dialog.ShowDialog()

                'フォルダ名が不正の場合、検証NGの場合は処理中断
                SaveFileName = FZ_SharedClass.SetTerminateBackslash(fc_dialog.SelectedFolder) & fc_dialog.SelectedFile

                'キャンセルボタン押下
                If checkRet = DialogResult.Cancel Then
                    ' Exit Function leaves the Using block, so the dialog is disposed, and the
                    ' method returns the default False.
                    SplitFileName = ""
                    Exit Function
                End If

                'ファイル情報の検査
                If checkRet <> DialogResult.Cancel Then
                    ' CheckFile turns the path into a confirmation result; only Yes leads to a
                    ' save.
                    checkRet = CheckFile(SaveFileName)
                End If


                '上書き保存確認
                Select Case checkRet
                    Case DialogResult.Yes

                        '画像の保存
                        flowBmp.Save(SaveFileName, System.Drawing.Imaging.ImageFormat.Jpeg)
                    Case DialogResult.Cancel, DialogResult.Abort, DialogResult.Retry, DialogResult.Ignore
                        Exit Select
                End Select
            End Using

            Return True
        Catch ex As Exception
            'メッセージ出力
            If Me.Visible = False Then
                ' The form is made visible and brought to the front so that the error message is
                ' not hidden behind it.
                Me.BringToFront()
                Me.Visible = True
            End If

            ' Only out of memory disables the form controls; other save errors just show
            ' FlowError10.
            If ex.GetType Is GetType(OutOfMemoryException) Then

                '画面上の操作を無効にする
                Call DisableFormControl()

                ErrKind = GetText("ErrorTitle")
                ErrMSG = GetText("MessageFormClose") + ControlChars.CrLf + GetText("FlowError11")

                'メッセージ表示
                FZ_SharedClass.ShowMsg(ErrKind, ErrMSG, ConfirmForm.BUTTON_TYPE.BTN_OK, False)

            Else
                ErrKind = GetText("ErrorTitle")
                ErrMSG = GetText("MessageFormClose") + ControlChars.CrLf + GetText("FlowError10")

                'メッセージ表示
                FZ_SharedClass.ShowMsg(ErrKind, ErrMSG, ConfirmForm.BUTTON_TYPE.BTN_OK, False)

            End If
            Return False
        End Try
    End Function

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''' <Summary>
    ''' フローの全体画面をファイルに保存
    ''' </Summary>
    ''' <Return>0:正常終了 1:上書き確認でキャンセル選択した場合</Return>
    ''' <Remarks></Remarks>
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Function ImageSaveProcess() As Integer

        ' This repeats the file check on the SaveFileName and checkRet that SaveFlow left behind.
        ' It returns 1 only when the result is Cancel, and 0 in every other case, including
        ' errors.
        If checkRet <> DialogResult.Cancel Then
            checkRet = CheckFile(SaveFileName)
        End If

        '上書き保存確認
        Select Case checkRet
            Case DialogResult.Yes

                Try

                    '画面上の更新を行う
                    If Not UpdateFlow(True) Then
                        Me.Close()
                        Return 0
                    End If

                    Dim unitMaxHeight As Integer
                    ' FlowPaint returns the full flow bitmap and also sets unitMaxHeight, which
                    ' sets the height of each strip in split mode. A zero height makes the Mod
                    ' below throw, and the Catch block shows FlowError10.
                    flowBmp = FlowPaint(unitMaxHeight)
                    If flowBmp Is Nothing Then
                        Dim ErrKind As String
                        Dim ErrMSG As String

                        ErrKind = GetText("ErrorTitle")
                        ErrMSG = GetText("FlowError10")

                        'メッセージ表示
                        FZ_SharedClass.ShowMsg(ErrKind, ErrMSG, ConfirmForm.BUTTON_TYPE.BTN_OK, False)
                        ' Exit Select skips saving and falls through to return 0.
                        Exit Select
                    End If

                    '画像を分割する場合
                    If (m_isSplitMode) Then
                        Dim maxRow As Integer = 0
                        ' The row count is the ceiling of the height divided by the strip height:
                        ' 1000 / 300 gives 3 with remainder 100, so 4 strips, while 900 / 300
                        ' gives exactly 3.
                        If presentSize.Height Mod unitMaxHeight > 0 Then
                            maxRow = presentSize.Height \ unitMaxHeight + 1
                        Else
                            maxRow = CInt(presentSize.Height / unitMaxHeight)
                        End If
                        Dim moveY As Integer = 0
                        For i As Integer = 0 To maxRow - 1

                            ' Each strip is painted onto a new bitmap, and moveY shifts the whole
                            ' flow up by one strip height per pass.
                            Call ClearPicture()

                            ' flowBmp生成、Graphicsメソッド
                            flowBmp = New Bitmap(presentSize.Width, unitMaxHeight)
                            Using grfx As Graphics = Graphics.FromImage(flowBmp)

                                grfx.Clear(System.Drawing.SystemColors.Control)

                                ' 上下の境界線を作成
                                Using borderPen As New Pen(Color.Black, 1)
                                    ' The rectangle's top line is drawn at y and its bottom line
                                    ' at y plus the height. The first strip shows only its top
                                    ' line, the last only its bottom line, and middle strips
                                    ' neither, so the strips join without seams. A single strip
                                    ' takes the first branch and has no bottom line.
                                    If i = 0 Then
                                        grfx.DrawRectangle(borderPen, 0, 0, flowBmp.Width - 1, flowBmp.Height)
                                    ElseIf i = maxRow - 1 Then
                                        grfx.DrawRectangle(borderPen, 0, -1, flowBmp.Width - 1, flowBmp.Height)
                                    Else
                                        grfx.DrawRectangle(borderPen, 0, -1, flowBmp.Width - 1, flowBmp.Height + 1)
                                    End If
                                End Using
                                For iUn As Integer = 0 To m_AllUnitList.Count - 1
                                    Dim unitTmp As Unit_Base = m_AllUnitList(iUn)
                                    ' A unit is drawn when any part of it falls inside the strip.
                                    ' With moveY = -300 and a strip height of 300, a unit at Y 250
                                    ' with height 80 has its bottom at 30 and its top at -50, so
                                    ' it is drawn partly on this strip.
                                    If (unitTmp.PositionY + unitTmp.UnitHeight + moveY > 0 AndAlso unitTmp.PositionY + moveY < unitMaxHeight) Then
                                        Dim ptTmp As System.Drawing.Point = New System.Drawing.Point(unitTmp.PositionX, unitTmp.PositionY + moveY)
                                        unitTmp.DrawUnit(grfx, ptTmp, presentSize.Width, unitMaxHeight)
                                    End If

                                Next
                                ' コネクタのセット
                                AddConnecter(connecterList, grfx, presentSize.Width, unitMaxHeight, 0, moveY, -1)

                                moveY -= unitMaxHeight
                                'ファイルへの保存処理
                                If i > 0 Then
                                    If SplitFileName <> "" Then

                                        If i <= 9 Then
                                            SaveFileName = SplitFileName & "_0" & i.ToString & ".JPG"
                                        Else
                                            SaveFileName = SplitFileName & "_" & i.ToString & ".JPG"
                                        End If
                                    End If
                                ElseIf i = 0 Then
                                    SplitFileName = SaveFileName.Substring(0, SaveFileName.Length - 4)
                                    SaveFileName = SplitFileName & "_0" & i.ToString & ".JPG"
                                End If
                                flowBmp.Save(SaveFileName, System.Drawing.Imaging.ImageFormat.Jpeg)
                            End Using
                        Next

                    Else
                        ' Without split mode, the whole bitmap goes to the single chosen file.
                        flowBmp.Save(SaveFileName, System.Drawing.Imaging.ImageFormat.Jpeg)
                    End If

                Catch ex As Exception
                    Dim ErrKind As String
                    Dim ErrMSG As String
                    ErrKind = GetText("ErrorTitle")
                    ErrMSG = GetText("FlowError10")

                    'メッセージ表示
                    FZ_SharedClass.ShowMsg(ErrKind, ErrMSG, ConfirmForm.BUTTON_TYPE.BTN_OK, False)
                    ' Paint and save errors show FlowError10 and return 0, the same value as
                    ' success.
                    Return 0
                End Try

            Case DialogResult.Cancel
                Return 1
            Case Else
        End Select

        Return 0
    End Function

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''' <Summary>
    ''' 分岐ユニットの先ユニット設定のコピー処理
    ''' </Summary>
    ''' <Param>コピー元ユニット番号</Param>
    ''' <Param>コピー先ユニット番号</Param>
    ''' <Returns>なし</Returns>
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub SetBranch(ByVal copyFrom As Integer, ByVal copyTo As Integer)

        'コピー判定用の番号チェック
        If copyTo < 0 Or copyTo >= GetUnitCount() Then
            copyTo = -1
        End If

        '分岐ユニットの検索
        For i As Integer = 0 To GetUnitCount() - 1
            ' For each branch unit, its section in the branch ini file lists the names of
            ' parameters that hold target unit numbers. Each parameter that reads successfully and
            ' equals copyFrom is rewritten to copyTo.
            If branchList.Contains(GetUnitItemIdent(i)) Then
                Dim keyList As New ArrayList
                Dim valueList As New ArrayList
                Dim valueCount As Integer = 0
                GetProfileData(branchFile, GetUnitItemIdent(i), keyList, valueList, valueCount)
                For j As Integer = 0 To valueCount - 1
                    Dim objectParameter As Double
                    If GetUnitData(i, valueList(j).ToString, objectParameter) = 0 Then
                        If objectParameter = copyFrom Then
                            SetUnitData(i, valueList(j).ToString, CDbl(copyTo))
                        End If
                    End If
                Next
            End If
        Next
    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''' <Summary>
    ''' ユニットの前に挿入処理
    ''' </Summary>
    ''' <Param>挿入する場所</Param>
    ''' <Param>ユニットイディット</Param>
    ''' <Returns>なし</Returns>
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub InsertUnitProcPrev(ByVal unitNo As Integer, ByVal unitIdent As String)
        ' unitNo may equal the unit count, which inserts at the end. The semicolons in the error
        ' text become line breaks in the message.
        If Not unitNo < 0 And Not unitNo > GetUnitCount() Then
            If Not InsertUnit(unitNo, unitIdent) = 0 Then

                Dim ErrKind As String
                Dim ErrMSG As String

                ErrKind = GetText("ErrorTitle")
                ErrMSG = GetText("FlowError1") + ControlChars.CrLf + GetText("FlowError2")

                'メッセージ表示
                FZ_SharedClass.ShowMsg(ErrKind, ErrMSG.Replace(";", ControlChars.CrLf), ConfirmForm.BUTTON_TYPE.BTN_OK, False)

                Exit Sub
            End If

            If unitNo < GetUnitCount() Then

                'ユニット設定の分岐先が存在する場合は修正する
                SetBranch(unitNo + 1, unitNo)

                '挿入されてきたユニットが分岐ユニットの場合
                If branchList.Contains(unitIdent) Then
                    Dim keyList As New ArrayList
                    Dim valueList As New ArrayList
                    Dim valueCount As Integer = 0
                    GetProfileData(branchFile, unitIdent, keyList, valueList, valueCount)

                    ' A newly inserted branch unit gets its first listed target parameter set to
                    ' the unit just after it. This requires the ini section for unitIdent to list
                    ' at least one value.
                    SetUnitData(unitNo, valueList(0).ToString, CDbl(unitNo + 1))
                End If
            End If
        End If
    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''' <Summary>
    ''' ユニットの削除処理
    ''' </Summary>
    ''' <Param>削除するNo</Param>
    ''' <Returns>なし</Returns>
    ''' <Remarks>
    ''' フォルダの場合はフォルダ内の中身を全て削除
    ''' </Remarks>
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub DeleteUnitProc(ByVal unitNo As Integer)
        If unitNo >= 0 And unitNo < GetUnitCount() Then

            'ユニット設定の分岐先が存在する場合は修正する
            SetBranch(unitNo, unitNo + 1)

            Dim unitDel As Unit_Base
            unitDel = m_AllUnitList(unitNo)

            If unitDel.UnitIdent = "FolderStart" Then
                ' When the recorded folder end does not hold a "FolderEnd" unit, only the start
                ' unit is deleted.
                If GetUnitItemIdent(unitDel.FolderEndNo) <> "FolderEnd" Then
                    DeleteUnit(unitNo)
                    Exit Sub
                End If

                Dim i As Integer
                Dim ErrKind As String
                Dim ErrMSG As String
                ' Units are deleted from the folder end back to its start, so each remaining index
                ' is still valid. A folder from 3 to 7 deletes 7, 6, 5, 4 and then 3, and a
                ' failure shows a message without stopping the loop.
                For i = unitDel.FolderEndNo To unitNo Step -1
                    If DeleteUnit(i) <> 0 Then
                        ErrKind = GetText("ErrorTitle")
                        ErrMSG = GetText("FlowError3")

                        'メッセージ表示
                        FZ_SharedClass.ShowMsg(ErrKind, ErrMSG, ConfirmForm.BUTTON_TYPE.BTN_OK, False)
                    End If
                Next
            Else
                If DeleteUnit(unitNo) <> 0 Then
                    Dim ErrKind As String
                    Dim ErrMSG As String

                    ErrKind = GetText("ErrorTitle")
                    ErrMSG = GetText("FlowError3")

                    'メッセージ表示
                    FZ_SharedClass.ShowMsg(ErrKind, ErrMSG, ConfirmForm.BUTTON_TYPE.BTN_OK, False)
                End If
            End If

        End If
    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''' <Summary>
    ''' コピーする各アイテムの追加処理
    ''' </Summary>
    ''' <Param>追加する場所(No)</Param>
    ''' <Returns>True:成功   False:失敗</Returns>
    ''' <Remarks>
    ''' コピーする各アイテムのコピー
    ''' </Remarks>
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Function AddItemArray(ByVal destUnitNo As Integer) As Boolean
        ' The result variable first acts as a flag for copied folders or parallel units. It is
        ' forced to True at the end, so False comes only from a failed copy.
        AddItemArray = False

        '複数ユニットをコピーしている場合、他のユニットを選択中、編集中の
        'ユニットのNoがコピーするユニットより小さい場合に
        'そのNoの大きさによってコピー元、コピー先を取得
        Dim i As Integer

        ' Items are copied from last to first into the same fixed position, so each earlier item
        ' lands in front of the later ones and the original order is kept. Copying {2, 8} to 5
        ' inserts 8's copy and then 2's copy at 5.
        For i = copyItemList.Count - 1 To 0 Step -1
            Dim unitCount As Integer = CopyUnitFolder(copyItemList(i), destUnitNo)
            If unitCount < 1 Then
                Return False
            End If

            ' This index is read before the shift below, and m_AllUnitList is not rebuilt during
            ' the loop, so it still points at the source unit's entry.
            Dim copyUnit As Integer = copyItemList(i)
            Dim unitCopy As Unit_Base = m_AllUnitList(copyUnit)
            If unitCopy.UnitType = Unit_Base.UNIT_TYPE.TYPE_FOLDER Or unitCopy.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZE Or unitCopy.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZETASK Then
                AddItemArray = True
            End If

            ' Every copy inserts unitCount units at destUnitNo, so stored source numbers at or
            ' after it move down. With {2, 8}, destination 5 and one unit copied, 8 becomes 9 and
            ' 2 is unchanged.
            For pos As Integer = 0 To copyItemList.Count - 1
                If copyItemList(pos) >= destUnitNo Then
                    copyItemList(pos) = copyItemList(pos) + unitCount
                End If
            Next
        Next

        Dim ErrKind As String
        Dim ErrMsg As String
        ' The warning appears when several items or any folder or parallel unit were copied.
        If copyItemList.Count > 1 Or AddItemArray = True Then
            ErrKind = GetText("FlowWarnTitle")
            ErrMsg = GetText("FlowWarnMsg21")
            FZ_SharedClass.ShowMsg(ErrKind, ErrMsg, ConfirmForm.BUTTON_TYPE.BTN_OK, False)
        End If
        AddItemArray = True
    End Function

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''' <Summary>
    ''' ユニットのフォルダ単位のコピー処理
    ''' </Summary>
    ''' <Param>コピー元No</Param>
    ''' <Param>コピー先No</Param>
    ''' <Returns>コピーしたユニット数</Returns>
    ''' <Remarks>
    ''' ユニット番号の大きなところから順にコピーを行う
    ''' </Remarks>
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Function CopyUnitFolder(ByVal m_SrcNo As Integer, ByVal m_DestNo As Integer) As Integer
        Dim unitCount As Integer = 0       'コピーしたユニット数
        Dim folderFlg As Integer = 0       'フォルダ判定用
        Dim unitItemIdent As String                 'ユニットイディット

        Dim unitCopy As Unit_Base = m_AllUnitList(m_SrcNo)

        If unitCopy.UnitIdent = "FolderStart" Then

            ' When the source comes before the destination, inserting does not move the source, so
            ' unit iFolder is copied to the destination plus the number already copied.
            If m_SrcNo < m_DestNo Then
                For iFolder As Integer = unitCopy.UnitNo To unitCopy.FolderEndNo
                    unitItemIdent = GetUnitItemIdent(iFolder)
                    If CopyUnit(iFolder, m_DestNo + unitCount, 1) <> 0 Then
                        ' folderFlg counts folders opened but not yet closed in the copy. On
                        ' failure, that many "FolderEnd" units are inserted to close them, and 0
                        ' is returned.
                        For closeFolder As Integer = 1 To folderFlg
                            InsertUnit(m_DestNo + unitCount, "FolderEnd")
                        Next
                        Return 0
                    End If
                    If unitItemIdent = folderIdent Then folderFlg += 1
                    If unitItemIdent = "FolderEnd" Then folderFlg -= 1
                    unitCount += 1
                Next
            Else
                Dim iFolder As Integer
                For i As Integer = unitCopy.UnitNo To unitCopy.FolderEndNo
                    ' When the source is at or after the destination, each insertion pushes the
                    ' source range down by one, so the source is read at i plus the number already
                    ' copied. For a folder from 10 to 12 copied to 4, the second pass copies unit
                    ' 12, which is the original 11.
                    iFolder = i + unitCount
                    unitItemIdent = GetUnitItemIdent(iFolder)
                    If CopyUnit(i + unitCount, m_DestNo + unitCount, 1) <> 0 Then
                        For closeFolder As Integer = 1 To folderFlg
                            InsertUnit(m_DestNo + unitCount, "FolderEnd")
                        Next
                        Return 0
                    End If
                    If unitItemIdent = folderIdent Then folderFlg += 1
                    If unitItemIdent = "FolderEnd" Then folderFlg -= 1
                    unitCount += 1
                Next
            End If
        ElseIf m_DestNo >= 0 And m_DestNo <= GetUnitCount() And unitCopy.UnitNo >= 0 And unitCopy.UnitNo < GetUnitCount() Then
            ' A non-negative folder end gives the block size: source 6 with end 9 gives 4.
            ' Otherwise the size is 1. That size is returned so AddItemArray can shift the stored
            ' numbers.
            Dim folderEnd As Double = GetUnitInfo(m_SrcNo, UnitInfoKind.INFO_FOLDERENDNO)
            If (folderEnd >= 0) Then
                folderEnd = folderEnd - m_SrcNo + 1
            Else
                folderEnd = 1
            End If
            If CopyUnit(m_SrcNo, m_DestNo, 1) <> 0 Then
                Return 0
            End If

            unitCount = CInt(folderEnd)

            'コピー元以降全てが変更になるため、コピー先の一つ下のユニットへの
            '分岐を検索して書き換える
            If m_DestNo < GetUnitCount() Then
                ' Branch targets equal to the unit that follows the new copy are rewritten to the
                ' copy's number. The folder branch above does not make this rewrite.
                SetBranch(m_DestNo + 1, m_DestNo)
            End If
        End If

        ' Invalid source or destination numbers fall through with 0, which makes AddItemArray
        ' return False.
        CopyUnitFolder = unitCount
    End Function


End Class
