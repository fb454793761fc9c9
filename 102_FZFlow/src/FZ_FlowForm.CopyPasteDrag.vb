' Provides copy, paste, delete and drag-and-drop editing for the units listed in UnitFlow1, plus
' item drops from tvwItemList, the start of a drag from UnitFlow2, and the switch between normal
' and large row heights. The button handlers capture the selection with SetSelectedItemArray, and
' later steps read it back from m_CopyItemArray and m_CopyItemCount. Copy sets PasteFlg; delete, a
' drag move and a tree drop clear it. Each edit turns UnitFlow1 refresh off, changes the flow,
' then calls MakeUnitFlow, UnitSelect and re-enables refresh. The helper functions wrap CopyUnit,
' DeleteUnit and MoveUnit, which return 0 on success, and turn that into 1 for success or a row
' count.
Imports FZ_CustomControl.SharedClass
Imports FZ_FormBase.FZ_FormBase
Imports FZ_PanDASupport
Imports FZ_PanDASupport.FZ_SharedClass
Imports FZ_PanDAForm.FZ_PanDAForm

Partial Public Class FZ_FlowForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

    ''' <summary>
    ''' Row height that FlowSizeSetting gives to both UnitFlow1 and UnitFlow2 when chkSizeUnitlist
    ''' is unchecked.
    ''' </summary>
    Private Const UNITFLOWSIZE_NORMAL As Integer = 30
    ''' <summary>
    ''' Row height that FlowSizeSetting gives to both lists when chkSizeUnitlist is checked.
    ''' </summary>
    Private Const UNITFLOWSIZE_LARGE As Integer = 47

    'シーンIDの別名（シーン削除された場合に真のシーンIDを求める為）

    ' 2014/11/04 Add Fルーチン用、フローナンバリング制限

#Region "フォルダコピー"
    'フォルダごとコピーします
    'Sub Fromで指定されたフォルダをTo先にコピーする
    '引数1：起動位置のフォルダNumber
    '引数2：列先フォルダNumber
    '戻り値：0:処理失敗, 1:成功
    Private Function CopyUnitFolder2(ByVal m_SrcNo As Integer, ByVal m_DestNo As Integer) As Integer
        ' Looks the item up in UnitFlow2, not UnitFlow1, and copies it within scene SelectSceneNo.
        ' CopyUnit's 0-for-success result is turned into 1 here, so a 0 from this function means
        ' no item or a failed copy.
        Dim RetInt As Integer = 0
        Dim UnitFlowItem As FZ_CustomControl.UnitFlowItem
        UnitFlowItem = UnitFlow2.GetUnitFlowItem(m_SrcNo)
        If UnitFlowItem Is Nothing Then Return RetInt   'アイテムがなければ処理終了

        Dim RetVal As Integer

        RetVal = CopyUnit(SelectSceneNo, UnitFlowItem.UnitNo, m_DestNo, 1)
        If RetVal <> 0 Then Return 0          '失敗で0を返す

        RetInt = 1
        Return RetInt
    End Function
#End Region

#Region "Item配列クリア"
    Friend Sub RemoveItemArray(Optional ByVal m_Silent As Boolean = True)
        Dim i As Integer
        Dim MsgAns As Boolean
        Dim cnt As Integer
        Try
            ' m_CopyItemCount is read once, so the loop bound stays fixed, and entries are
            ' processed from the last index down to 0.
            cnt = m_CopyItemCount
            For i = cnt - 1 To 0 Step -1
                '削除してもｶｳﾝﾀ変数を格納している配列の要素を消していないので問題なし
                'フォルダは確認メッセージを表示します
                Dim RetConf As Integer
                ' MsgAns starts False and is passed to MessageDialog.Show only when chkSelCnt is
                ' checked. Once it is True, the dialog is skipped for every remaining folder.
                ' RetConf is declared inside the loop without an initializer, so VB keeps its
                ' value between iterations, and a skipped folder reuses the previous answer.
                If MsgAns Then GoTo SkipMsg
                If m_Silent = False And ChkFolderSelected(m_CopyItemArray(i)) Then
                    Dim message As String
                    ' Before asking, the list is rebuilt, and the folder is selected, scrolled
                    ' into view and repainted so the user can see which folder the question is
                    ' about. Refresh is switched off again once the answer is in.
                    UnitFlow1.MakeUnitFlow(True)
                    UnitFlow1.UnitSelect(m_CopyItemArray(i))
                    UnitFlow1.EnsureVisible(m_CopyItemArray(i))
                    UnitFlow1.RefreshEnabled = True

                    message = GetText("DeleteExplain3") & vbCrLf & GetText("DeleteExplain2")
                    If chkSelCnt.Checked Then
                        RetConf = FZ_CustomControl.MessageDialog.Show(message, GetText("DeleteTitle"), MessageBoxButtons.YesNo, MsgAns)
                    Else
                        RetConf = FZ_CustomControl.MessageDialog.Show(message, GetText("DeleteTitle"), MessageBoxButtons.YesNo)
                    End If
                    UnitFlow1.RefreshEnabled = False
                End If
SkipMsg:
                Dim ret As Integer
                ' A unit is deleted when running silently, when the answer was Yes, or when it is
                ' not a folder. Plain units are therefore never confirmed here.
                If m_Silent = True Or RetConf = DialogResult.Yes Or Not ChkFolderSelected(m_CopyItemArray(i)) Then

                    ret = DeleteUnitFolder(m_CopyItemArray(i))
                    ' DeleteUnitFolder returns 1 on success. On the first failure an error is
                    ' shown and the loop stops, so entries with lower indexes are left in place.
                    If ret < 1 Then
                        OpenTextData("LORLANIA-Flow")

                        Dim TitleTxt As String = GetText("FlowErrorTitle")
                        Dim MessageTxt As String = GetText("FlowError3")
                        ShowMsg(TitleTxt, MessageTxt, ConfirmForm.BUTTON_TYPE.OK_BUTTON, False)
                        Return
                    End If
                End If
            Next
        Catch ex As Exception
            ' Any exception during the loop gets a generic message, and units deleted before it
            ' stay deleted.
            ShowMsgExceptionErr()
        End Try
    End Sub
#End Region

#Region "フォルダ削除その２"
    'フォルダごと削除します
    '引数1：ユニット No
    '戻り値：0:処理失敗, 1:成功
    Private Function DeleteUnitFolder(ByVal m_UnitNo As Integer) As Integer
        ' Resolves the number through UnitFlow1. A number with no item returns 0 without calling
        ' DeleteUnit, and DeleteUnit's 0-for-success result is mapped to 1.
        Dim RetInt As Integer = 0
        Dim UnitFlowItem As FZ_CustomControl.UnitFlowItem
        UnitFlowItem = UnitFlow1.GetUnitFlowItem(m_UnitNo)
        If UnitFlowItem Is Nothing Then Return RetInt   'アイテムがなければ処理終了

        Dim RetVal As Integer

        RetVal = DeleteUnit(UnitFlowItem.UnitNo)
        If RetVal <> 0 Then Return 0          '失敗で0を返す

        RetInt = 1
        Return RetInt
    End Function
#End Region

#Region "フォルダ移動その２"
    'フォルダごと移動します
    '引数1：起動位置のフォルダNumber
    '引数2：列先フォルダNumber
    '戻り値：0:処理失敗, 1以上:起動位置の移動数
    Private Function MoveUnitFolder(ByVal m_SrcNo As Integer, ByVal m_DstNo As Integer) As Integer
        Dim RetVal, iRet As Integer
        Dim RetInt As Integer = 0

        Dim UnitFlowItem As FZ_CustomControl.UnitFlowItem
        ' Moves the unit or folder that starts at m_SrcNo and returns how many rows the moved
        ' block occupies at its new place. The drag-drop handler subtracts that count from the
        ' drop target to find the row to select.
        UnitFlowItem = UnitFlow1.GetUnitFlowItem(m_SrcNo)
        If UnitFlowItem Is Nothing Then Return RetInt   'アイテムがなければ処理終了

        Dim newDestNo As Integer
        newDestNo = 0
        RetVal = _MoveUnit(UnitFlowItem.UnitNo, m_DstNo, newDestNo)
        If RetVal <> 0 Then Return 0          '失敗で0を返す
        ' newDestNo is the block's start after the move. GetUnitInfo with UnitEndNo gives its last
        ' row, or a negative value for a unit with no end, which counts as one row. For example, a
        ' folder landing at 4 and ending at 7 gives 7 - 4 + 1 = 4.
        iRet = GetUnitInfo(newDestNo, UnitInfoKind.UnitEndNo)
        If iRet < 0 Then
            RetInt = 1
        Else
            RetInt = iRet - newDestNo + 1
        End If
        Return RetInt
    End Function
#End Region

#Region "ユニット移動"
    ''' <summary>
    ''' Same move for callers that do not need the adjusted destination.
    ''' </summary>
    Private Function _MoveUnit(ByVal m_SrcNo As Integer, ByVal m_DstNo As Integer) As Integer
        Dim dummyDestNo As Integer = 0
        Return _MoveUnit(m_SrcNo, m_DstNo, dummyDestNo)
    End Function

    '引数に応じたユニット移動を行う
    '引数1：起動位置のユニットNo
    '引数2：移動先のユニットNo
    '引数3：移動された起動ユニットNo
    '戻り値：０で成功、それ以外はエラーコード。
    Private Function _MoveUnit(ByVal m_SrcNo As Integer, ByVal m_DstNo As Integer, ByRef destNo As Integer) As Integer
        Dim RetUnit As Integer = 0
        Dim wkEndNo As Integer
        Dim moveSize As Integer

        '狭義の上方に移動する場合は、移動する分の行数を多めに見る必要あり。（朱書き図参照）
        'Ref: 05.詳細設計 > 061.Fルーチン > Fルーチン処理説明図.bmp
        If m_SrcNo < m_DstNo Then
            ' For a downward move, taking the block out first shifts every later row up by the
            ' block's size, so the target is reduced by that size. For example, a folder at 2
            ' ending at 4 has moveSize 3, so a target of 10 becomes 7. A negative end number means
            ' a single row.
            wkEndNo = GetUnitInfo(m_SrcNo, UnitInfoKind.UnitEndNo)
            moveSize = 1
            If wkEndNo >= 0 Then moveSize = wkEndNo - m_SrcNo + 1
            m_DstNo = m_DstNo - moveSize
        End If

        ' If the adjusted target equals the source, no move is made and the result stays 0
        ' (success). For example, a single unit at 3 with target 4 becomes 3 onto 3. destNo
        ' receives the adjusted target in both cases.
        If m_SrcNo <> m_DstNo Then RetUnit = MoveUnit(m_SrcNo, m_DstNo)
        destNo = m_DstNo

        Return RetUnit
    End Function

    ' 引数に応じたユニットの移動が可能かチェック
    ' 2014/11/04 Add Fルーチン用
    Private Function CheckMoveUnitCount(ByVal m_UnitNo As Integer) As Boolean
        ' Returns True for any unit number, so the MoveUnitConfirm dialogs in the drag-drop
        ' handler are not shown.
        Return True
    End Function

#End Region

#Region "子配下チェック処理"
    Private Function ChkPasteToChild(ByVal m_SrcNo As Integer, ByVal m_DstNo As Integer) As Boolean
        ' Returns True for any pair of numbers, so the FlowWarnMsg4 branches in paste and
        ' drag-drop are not taken.
        Return True
    End Function
#End Region

#Region "チェック：フォルダーが選択されているか"
    '指定されたユニットがフォルダかチェック
    '戻り値：False:フォルダではない
    Private Function ChkFolderSelected(ByVal m_UnitNo As Object) As Boolean
        Dim UnitFlowItem As FZ_CustomControl.UnitFlowItem
        ' A unit counts as a folder only when UnitFlow1 has an item for it and its UnitType is 1.
        ' The Object argument goes through CInt, so a value that cannot be converted throws.
        UnitFlowItem = UnitFlow1.GetUnitFlowItem(CInt(m_UnitNo))
        If Not UnitFlowItem Is Nothing AndAlso UnitFlowItem.UnitType = 1 Then Return True
        Return False
    End Function
#End Region

#Region "フロー削除"
    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try

            Dim UnitNo1 As Integer

            '/* 未選択の場合はエラーメッセージを表示して終了 */
            If UnitFlow1.SelectedItemArray.Count = 0 Then
                PasteFlg = False
                OpenTextData("LORLANIA-Flow")
                Dim TitleTxt As String = GetText("FlowErrorTitle")
                Dim MessageTxt As String = GetText("FlowWarnMsg6")
                ShowMsg(TitleTxt, MessageTxt, ConfirmForm.BUTTON_TYPE.OK_BUTTON, False)
                Exit Sub
            End If

            ' The focused item is compared with UnitCount, which is the number of the end item
            ' that closes the flow. In single-selection mode the end item cannot be deleted.
            UnitNo1 = (UnitFlow1.SelectItem).UnitNo

            ' Called before m_CopyItemArray is read below for the camera warning and for the
            ' deletion itself.
            SetSelectedItemArray()

            If chkSelCnt.Checked = False AndAlso UnitNo1 = UnitFlow1.UnitCount Then
                OpenTextData("LORLANIA-Flow")
                Dim TitleTxt As String = GetText("FlowWarnTitle")
                Dim MessageTxt As String = GetText("FlowWarnMsg8")
                ShowMsg(TitleTxt, MessageTxt, ConfirmForm.BUTTON_TYPE.OK_BUTTON, False)
                Exit Sub
            End If

            '/* 確認メッセージを表示する */
            OpenTextData("LORLANIA-Flow")
            Dim TitleErrTxt As String = GetText("DeleteTitle")
            Dim MessageErrTxt As String = GetText("DeleteExplain1")

            'カメラユニットの場合独自の警告を上乗せする
            If chkSelCnt.Checked = False And UnitNo1 = 0 And isCameraImageUnit(0) = True Then
                MessageErrTxt = MessageErrTxt & vbCrLf & vbCrLf _
                & GetText("FlowWarnMsg1") & vbCrLf _
                & GetText("FlowWarnMsg2")
                'カメラは仕様の組み合わせ上カウント選択時に０を含まない場合もある
            ElseIf chkSelCnt.Checked = True And m_CopyItemArray(0) = 0 And isCameraImageUnit(0) = True Then
                MessageErrTxt = MessageErrTxt & vbCrLf & vbCrLf _
                & GetText("FlowWarnMsg1") & vbCrLf _
                & GetText("FlowWarnMsg2")
            End If

            MessageErrTxt = MessageErrTxt & vbCrLf & GetText("DeleteExplain2")

            Dim RetVal As DialogResult

            RetVal = ShowMsg(TitleErrTxt, MessageErrTxt, ConfirmForm.BUTTON_TYPE.YESNO_BUTTON, False)

            If RetVal <> Windows.Forms.DialogResult.Yes Then
                Exit Sub
            Else
                UnitFlow1.RefreshEnabled = False
                ' The first captured number is kept before deleting, so the row that moves into
                ' that slot is selected and scrolled into view afterwards.
                UnitNo1 = m_CopyItemArray(0)
                ' Passing False makes RemoveItemArray confirm each folder individually, on top of
                ' the dialog above.
                RemoveItemArray(False)
                UnitFlow1.RefreshEnabled = False
                UnitFlow1.MakeUnitFlow()
                UnitFlow1.UnitSelect(UnitNo1)
                UnitFlow1.EnsureVisible(UnitNo1)

                UnitFlow1.RefreshEnabled = True
            End If

            ' Reached only after a confirmed deletion. PasteFlg is cleared, so any pending copy is
            ' dropped once something has been deleted.
            CheckMemoryRemain()
            PasteFlg = False
            SetButtonControl()
        Catch ex As OutOfMemoryException
            ExceptionOutOfMemory(ex)
        End Try
    End Sub
#End Region

#Region "チェック　サイズをコンパクト表示"
    ' チェック　サイズをコンパクト表示チェンジ時
    ' 2014.09.08
    Private Sub chkSizeUnitlist_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Applies the new heights, then stores the check state as the text True or False under
        ' PanDA / FlowUnitListSize.
        FlowSizeSetting()

        SetSystemData("PanDA", "FlowUnitListSize", chkSizeUnitlist.Checked.ToString)


    End Sub

    'コンパクト表示設定
    '　UnitPropertyはペイント処理のため切り替えで対応可能な模様
    Private Sub FlowSizeSetting()
        ' Both lists have refresh turned off while ItemHeight changes and turned back on
        ' afterwards, the same pattern the edit handlers use around MakeUnitFlow.
        UnitFlow1.RefreshEnabled = False
        UnitFlow2.RefreshEnabled = False

        If chkSizeUnitlist.Checked Then
            UnitFlow1.ItemHeight = UNITFLOWSIZE_LARGE
            UnitFlow2.ItemHeight = UNITFLOWSIZE_LARGE
        Else
            UnitFlow1.ItemHeight = UNITFLOWSIZE_NORMAL
            UnitFlow2.ItemHeight = UNITFLOWSIZE_NORMAL
        End If

        UnitFlow1.RefreshEnabled = True
        UnitFlow2.RefreshEnabled = True
    End Sub

#End Region

#Region "Flow全体　Copy処理"
    Private Sub btnCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        Try

            ' PasteFlg is cleared first, so a rejected copy leaves nothing ready to paste.
            PasteFlg = False

            ' Rejects an empty selection, and in single-selection mode the end item, whose number
            ' equals UnitCount.
            If UnitFlow1.SelectedItemArray.Count = 0 Or (chkSelCnt.Checked = False And (UnitFlow1.SelectUnitNo = UnitFlow1.UnitCount)) Then
                '/* 未選択または終端のフローを示すEndFlowItemは選択できない */
                PasteFlg = False
                OpenTextData("LORLANIA-Flow")
                Dim TitleTxt As String = GetText("FlowErrorTitle")
                Dim MessageTxt As String = GetText("FlowWarnMsg6")
                ShowMsg(TitleTxt, MessageTxt, ConfirmForm.BUTTON_TYPE.OK_BUTTON, False)

                SetButtonControl()
                Exit Sub
            End If

            ' ChkSelectedItemArray vets the selection before it is captured. A False result shows
            ' FlowWarnMsg3 and makes no copy.
            If ChkSelectedItemArray() = False Then
                OpenTextData("LORLANIA-Flow")
                Dim TitleTxt As String = GetText("FlowWarnTitle")
                Dim MessageTxt As String = GetText("FlowWarnMsg3")
                ShowMsg(TitleTxt, MessageTxt, ConfirmForm.BUTTON_TYPE.OK_BUTTON, False)

                SetButtonControl()
                Exit Sub
            End If

            SetSelectedItemArray()

            '/* 選択項目を間を含めて反転表示する */
            UnitFlow1.Refresh()

            ' PasteFlg becomes True only after the selection is captured and the list is repainted
            ' to highlight the copied range.
            PasteFlg = True

            SetButtonControl()

        Catch ex As OutOfMemoryException
            ExceptionOutOfMemory(ex)
        End Try
    End Sub
#End Region

#Region "Flow全体　Paste処理"
    Private Sub btnPaste_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPaste.Click
        Try
            Dim i As Integer
            Dim WorkDocNo As Integer = 0
            Dim UnitNo2 As Integer
            Dim RetDialog As DialogResult

            ' Refuses when the flow already holds more than MaxUnitCount units. This check runs
            ' before any selection check.
            If UnitFlow1.UnitCount > MaxUnitCount Then
                OpenTextData("LORLANIA-Flow")
                Dim TitleTxt As String = GetText("FlowErrorTitle")
                Dim MessageTxt As String = GetText("FlowError1") & vbCrLf & GetText("FlowError2")

                ShowMsg(TitleTxt, MessageTxt.Replace(";", vbCrLf), ConfirmForm.BUTTON_TYPE.OK_BUTTON, False)

                Exit Sub
            End If

            ' SelectUnitNo of -1 means no row is selected, so there is no paste position.
            If UnitFlow1.SelectUnitNo = -1 Then
                OpenTextData("LORLANIA-Flow")
                Dim TitleTxt As String = GetText("FlowErrorTitle")
                Dim MessageTxt As String = GetText("FlowWarnMsg6")
                ShowMsg(TitleTxt, MessageTxt, ConfirmForm.BUTTON_TYPE.OK_BUTTON, False)

                Exit Sub
            End If

            UnitNo2 = (UnitFlow1.SelectItem).UnitNo

            'WES1ｶﾒﾗの場合は前処理が必要なため
            'カメラユニットをテストページ・セットアップに置き換える場合は別仕様となるが月曜リリースに間に合わせるために
            'それは行わない

            If UnitNo2 = 0 And isCameraImageUnit(0) = True Then
                ' Pasting at position 0 while unit 0 holds a camera image needs a Yes; any other
                ' answer cancels the paste.
                OpenTextData("LORLANIA-Flow")
                Dim TitleTxt As String = GetText("FlowWarnTitle")
                Dim MessageTxt As String = GetText("ProcessPasteMsg") & vbCrLf _
                            & vbCrLf _
                            & GetText("FlowWarnMsg1") & vbCrLf _
                            & GetText("FlowWarnMsg2") & vbCrLf _
                            & GetText("ConfirmMsg")


                RetDialog = ShowMsg(TitleTxt, MessageTxt, ConfirmForm.BUTTON_TYPE.YESNO_BUTTON, False)

                If RetDialog <> DialogResult.Yes Then
                    Exit Sub
                End If

            End If

            '/* AddItemArray されたアイテムは PasteFlg が True の場合に入っている */
            If m_CopyItemCount <= 0 Then
                ' An empty copy buffer, for example when Copy was never pressed, is reported the
                ' same way as no selection.
                OpenTextData("LORLANIA-Flow")
                Dim TitleTxt As String = GetText("FlowErrorTitle")
                Dim MessageTxt As String = GetText("FlowWarnMsg6")
                ShowMsg(TitleTxt, MessageTxt, ConfirmForm.BUTTON_TYPE.OK_BUTTON, False)

                Exit Sub
            End If

            ' Every copied entry is checked against the target before anything is inserted, so one
            ' rejected entry cancels the whole paste.
            For i = 0 To m_CopyItemCount - 1
                If ChkPasteToChild(m_CopyItemArray(i), UnitNo2) = False Then
                    OpenTextData("LORLANIA-Flow")
                    Dim TitleTxt As String = GetText("FlowWarnTitle")
                    Dim MessageTxt As String = GetText("FlowWarnMsg4")
                    ShowMsg(TitleTxt, MessageTxt, ConfirmForm.BUTTON_TYPE.OK_BUTTON, False)

                    Exit Sub
                End If
            Next

            ' A multi-entry copy or a folder copy shows FlowWarnMsg9 for information only, and the
            ' paste continues after OK.
            If m_CopyItemArray.Length > 1 Or ChkFolderSelected(m_CopyItemArray(0)) Then
                OpenTextData("LORLANIA-Flow")

                ShowMsg(GetText("FlowWarnTitle"), GetText("FlowWarnMsg9"), ConfirmForm.BUTTON_TYPE.OK_BUTTON, False)
            End If

            UnitFlow1.RefreshEnabled = False

            ' AddItemArray performs the paste at UnitNo2. A False result is reported with the same
            ' message as the MaxUnitCount check, and refresh is restored before returning.
            If AddItemArray(UnitNo2) = False Then
                OpenTextData("LORLANIA-Flow")
                Dim TitleTxt As String = GetText("FlowErrorTitle")
                Dim MessageTxt As String = GetText("FlowError1") & vbCrLf & GetText("FlowError2")

                ShowMsg(TitleTxt, MessageTxt.Replace(";", vbCrLf), ConfirmForm.BUTTON_TYPE.OK_BUTTON, False)
                UnitFlow1.RefreshEnabled = True

                Exit Sub
            End If

            UnitFlow1.RefreshEnabled = False

            ' The list is rebuilt and the paste position selected. PasteFlg is left set, so the
            ' same copy can be pasted again.
            UnitFlow1.MakeUnitFlow()
            UnitFlow1.UnitSelect(UnitNo2)
            UnitFlow1.EnsureVisible(UnitNo2)

            UnitFlow1.RefreshEnabled = True

            CheckMemoryRemain()
            ' ImageWindowS is pointed at the paste position with sub number 0.
            ImageWindowS.unitNo = UnitNo2
            ImageWindowS.subNo = 0

            SetButtonControl()

        Catch ex As OutOfMemoryException
            ExceptionOutOfMemory(ex)
        Catch ex As System.Exception
            ShowMsgExceptionErr()
        End Try
    End Sub
#End Region

#Region "ドラッグ＆ドロップ処理"
    Private Sub UnitFlow1_ItemDragDrop(ByVal FromNode As FZ_CustomControl.UnitFlowItem, ByVal ToNode As FZ_CustomControl.UnitFlowItem) Handles UnitFlow1.ItemDragDrop
        Try
            ' Drops are handled only while chkSelCnt is unchecked, that is, for a single dragged
            ' unit or folder.
            Dim CameraFlg As Boolean
            Dim UnitNo2 As Integer = 0
            Dim UnitNo1 As Integer = 0
            Dim ConfReloadd As DialogResult
            Dim TempEndInc As Integer

            '/* 同じ場所へのMove操作は無視する */
            If chkSelCnt.Checked Then Exit Sub
            ' Dropping a unit onto the row just after it, for example 3 onto 4, would leave it
            ' where it is, so the drop is ignored.
            If FromNode.UnitNo = ToNode.UnitNo - 1 Then Exit Sub
            ' An item whose default title is empty is not moved unless its ItemIdent is FOLDER_ED.
            If FromNode.GetDefaultTitle = "" And (Not FromNode.ItemIdent = FOLDER_ED) Then Exit Sub

            'カメラユニットの特別確認
            CameraFlg = isCameraImageUnit(0)
            ' Dragging unit 0, or dropping onto position 0, while unit 0 holds a camera image
            ' needs a Yes.
            If (FromNode.UnitNo = 0 And CameraFlg) _
            Or (ToNode.UnitNo = 0 And CameraFlg) Then
                OpenTextData("LORLANIA-Flow")
                Dim TitleTxt As String = GetText("FlowWarnTitle")
                Dim MessageTxt As String = GetText("ProcessMovedropMsg") & vbCrLf _
                            & vbCrLf _
                            & GetText("FlowWarnMsg1") & vbCrLf _
                            & GetText("FlowWarnMsg2") & vbCrLf _
                            & GetText("ConfirmMsg")

                ConfReloadd = ShowMsg(TitleTxt, MessageTxt, ConfirmForm.BUTTON_TYPE.YESNO_BUTTON, False)

                If ConfReloadd <> DialogResult.Yes Then
                    Exit Sub
                End If
            End If

            ' The end item, numbered UnitCount, cannot be dragged.
            If Not chkSelCnt.Checked AndAlso (FromNode.UnitNo = UnitFlow1.UnitCount) Then
                OpenTextData("LORLANIA-Flow")
                Dim TitleTxt As String = GetText("FlowWarnTitle")
                Dim MessageTxt As String = GetText("FlowWarnMsg8")
                ShowMsg(TitleTxt, MessageTxt, ConfirmForm.BUTTON_TYPE.OK_BUTTON, False)
                Exit Sub
            End If

            '/* SrcItem の内部に DstItem を入れ込むことは許されない */

            If ChkPasteToChild(FromNode.UnitNo, ToNode.UnitNo) = False Then
                OpenTextData("LORLANIA-Flow")
                Dim TitleTxt As String = GetText("FlowWarnTitle")
                Dim MessageTxt As String = GetText("FlowWarnMsg4")
                ShowMsg(TitleTxt, MessageTxt, ConfirmForm.BUTTON_TYPE.OK_BUTTON, False)

                Exit Sub
            End If

            UnitNo2 = ToNode.UnitNo
            ' From here on, every early exit turns refresh back on before returning.
            UnitFlow1.RefreshEnabled = False

            ' Upward move: the block is inserted at the drop row and does not shift itself, so it
            ' starts at ToNode.UnitNo, which is already in UnitNo2. For example, unit 8 dropped on
            ' 3 ends up at 3.
            If FromNode.UnitNo > ToNode.UnitNo Then

                ' 2014/11/04 無限ループに入らないように移動が可能かチェックする
                ' 無限ループになるときは、それを知らせるメッセージを表示し、(W)移動処理を中断
                If CheckMoveUnitCount(FromNode.UnitNo) = False Then
                    OpenTextData("LORLANIA-Flow")
                    Dim TitleTxt As String = GetText("FlowWarnTitle")
                    Dim MessageTxt As String = GetText("MoveUnitConfirm1") & vbCrLf & GetText("MoveUnitConfirm2")
                    If ShowMsg(TitleTxt, MessageTxt, ConfirmForm.BUTTON_TYPE.CANCEL_BUTTON, False) <> DialogResult.OK Then
                        UnitFlow1.RefreshEnabled = True
                        Exit Sub
                    End If
                End If

                ' End の入れ込み先を決定する
                ' ( ToNode.UnitNo は一つ前にズレて表示されるため )
                ' コチラ側には end がないため移動処理に失敗する可能性が有る
                '   (例) サブフローをする場所は自身のフロー末端の為 (Liner)や (Liner with Skip)等で
                '        失敗することが有る( (Last back)では常に失敗するはず )
                TempEndInc = ToNode.UnitNo
                ' A result of 0 or less means the move failed, and FlowError5 is shown.
                If MoveUnitFolder(FromNode.UnitNo, TempEndInc) <= 0 Then
                    OpenTextData("LORLANIA-Flow")
                    Dim TitleTxt As String = GetText("FlowErrorTitle")
                    Dim MessageTxt As String = GetText("FlowError5")
                    ShowMsg(TitleTxt, MessageTxt, ConfirmForm.BUTTON_TYPE.OK_BUTTON, False)
                    UnitFlow1.RefreshEnabled = True
                    Exit Sub
                End If
            Else
                'TempEndInc   入れ込み先
                TempEndInc = ToNode.UnitNo
                Select Case TempEndInc
                    Case (FromNode.UnitNo + 1)
                        UnitNo2 = FromNode.UnitNo
                    Case Else

                        ' 2014/11/04 無限ループに入らないように移動が可能かチェックする
                        ' 無限ループになるときは、それを知らせるメッセージを表示し、(W)移動処理を中断
                        If CheckMoveUnitCount(FromNode.UnitNo) = False Then
                            OpenTextData("LORLANIA-Flow")
                            Dim TitleTxt As String = GetText("FlowWarnTitle")
                            Dim MessageTxt As String = GetText("MoveUnitConfirm1") & vbCrLf & GetText("MoveUnitConfirm2")
                            If ShowMsg(TitleTxt, MessageTxt, ConfirmForm.BUTTON_TYPE.CANCEL_BUTTON, False) <> DialogResult.OK Then
                                UnitFlow1.RefreshEnabled = True
                                Exit Sub
                            End If
                        End If

                        ' Folderの場合の移動件数をUnitNo1に返す
                        UnitNo1 = MoveUnitFolder(FromNode.UnitNo, TempEndInc)
                        If UnitNo1 > 0 Then
                            UnitNo2 = ToNode.UnitNo - UnitNo1
                        Else
                            OpenTextData("LORLANIA-Flow")
                            Dim TitleTxt As String = GetText("FlowErrorTitle")
                            Dim MessageTxt As String = GetText("FlowError5")
                            ShowMsg(TitleTxt, MessageTxt, ConfirmForm.BUTTON_TYPE.OK_BUTTON, False)
                            UnitFlow1.RefreshEnabled = True
                            Exit Sub
                        End If

                End Select

            End If

            ' The list is rebuilt and the moved block selected. PasteFlg is cleared after every
            ' completed move.
            UnitFlow1.MakeUnitFlow()
            UnitFlow1.UnitSelect(UnitNo2)
            UnitFlow1.RefreshEnabled = True

            PasteFlg = False
            SetButtonControl()

        Catch ex As OutOfMemoryException
            ExceptionOutOfMemory(ex)
        End Try
    End Sub
#End Region

#Region "Paste機能付きフロー Mouse Up処理"
    Private Sub tvwItemList_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tvwItemList.MouseUp
        Try

            Dim WorkPnt As Point
            Dim WorkDocNo As Integer

            ' There is nothing to drop unless a tvwItemList item is being carried in SelItem.
            If SelItem Is Nothing Then
                Exit Sub
            End If

            ' The release point is converted from tvwItemList client coordinates to screen
            ' coordinates and then to UnitFlow1 client coordinates. The bounds checks below can
            ' then tell whether the mouse was released over UnitFlow1.
            WorkPnt = tvwItemList.PointToScreen(New Point(e.X, e.Y))
            WorkPnt = UnitFlow1.PointToClient(WorkPnt)

            '/* UnitFlowFormの領域内で、MouseUp が発生したときアイテムを追加する */
            If 0 < WorkPnt.X Then
                ' A release at or left of X = 0, or past the right edge, cancels the drag by
                ' clearing SelItem. The same rule applies to Y against the top and bottom.
                If WorkPnt.X > UnitFlow1.Width Then
                    SelItem = Nothing
                    Exit Sub
                End If
            Else
                SelItem = Nothing
                Exit Sub
            End If
            If 0 < WorkPnt.Y Then
                If WorkPnt.Y > UnitFlow1.Height Then
                    SelItem = Nothing
                    Exit Sub
                End If
            Else
                SelItem = Nothing
                Exit Sub
            End If

            ' MousePositionToUnitNo returns -1 when the point is over no unit, and the handler
            ' then returns without inserting.
            WorkDocNo = UnitFlow1.MousePositionToUnitNo(WorkPnt)
            If WorkDocNo = -1 Then Exit Sub

            If UnitFlow1.UnitCount > MaxUnitCount Then
                OpenTextData("LORLANIA-Flow")
                Dim TitleTxt As String = GetText("FlowErrorTitle")
                Dim MessageTxt As String = GetText("FlowError1") & vbCrLf & GetText("FlowError2")

                ShowMsg(TitleTxt, MessageTxt.Replace(";", vbCrLf), ConfirmForm.BUTTON_TYPE.OK_BUTTON, False)

                Exit Sub
            End If

            ' InsertItem receives the row under the mouse and the carried item's ItemIdent. On
            ' False, the list is left unchanged.
            If InsertItem(WorkDocNo, SelItem.ItemIdent) = False Then Exit Sub

            UnitFlow1.RefreshEnabled = False

            UnitFlow1.MakeUnitFlow()
            UnitFlow1.UnitSelect(WorkDocNo)
            UnitFlow1.RefreshEnabled = True

            ' After the insert, ImageWindowS points at the new row with sub number 0. SelItem is
            ' cleared so a later MouseUp does nothing.
            ImageWindowS.unitNo = WorkDocNo
            ImageWindowS.subNo = 0

            SelItem = Nothing

            PasteFlg = False
            SetButtonControl()
            CheckMemoryRemain()
        Catch ex As OutOfMemoryException
            ' SelItem is also cleared when memory runs out, so the drag ends.
            SelItem = Nothing
            ExceptionOutOfMemory(ex)
        End Try
    End Sub
#End Region

#Region "UnitFlow2_MouseDown"
    Private Sub UnitFlow2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles UnitFlow2.MouseDown
        Try

            ' The drag buffer is emptied on every press, so a press that selects no row leaves
            ' nothing to drag.
            m_DragItemArray = Nothing
            m_DragItemCount = 0

            Dim m_UnitNo As Integer = UnitFlow2.SelectUnitNo

            '/* ﾏｳｽｵﾌﾞｼﾞｪｸﾄのある行が一つも選択されていない場合はｺﾋﾟｰしない */
            If m_UnitNo = -1 Then Exit Sub

            ' SetSelectedItemArray2 runs only when UnitFlow2 reports a selected row.
            SetSelectedItemArray2()

        Catch ex As OutOfMemoryException
            m_DragItemArray = Nothing
            m_DragItemCount = 0
            ExceptionOutOfMemory(ex)
        End Try

    End Sub
#End Region

End Class
