' Implements the flow editor's unit commands: renaming, inserting, copying and pasting, deleting,
' adding folders, and saving or loading unit files. Every command works on m_AllUnitList, which is
' indexed by unit number, together with form fields such as selectedUnit, copyItemList, pasteFlg,
' checkRet and the save fields. The lower-level routines return 0 on success, and any other value
' is reported through ShowMsg with a localized caption and text. Commands that change the flow
' then call SetAllUnitList to rebuild the cached list, reset judgeFlg, call ExpandAllParent to
' reveal the affected unit, and call SetFlowStatus to select it. Copy fills copyItemList and sets
' pasteFlg for a later paste. Save stores its choices in fields that FileSaveProcess reads when
' SaveProgressForm calls it back.
Option Strict On

Imports System.Drawing
Imports FZ_FormBase.FZ_FormBase
Imports FZ_PanDAForm.FZ_PanDAForm
Imports FZ_CustomControl
Imports FZ_PanDASupport
Imports FZ_PanDASupport.FZ_SharedClass
Imports FlowViewer.Common


Partial Public Class FlowViewerForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

#Region "イベント関係の定義"
    '--- リスト作成

#End Region

#Region "非公開関数"
#End Region

#Region "UnitRename"
    ''' <summary>
    ''' Writes the new title through SetUnitData under the "unitTitle" key. On success it updates
    ''' the cached Unit_Base, so the in-memory list and the stored data agree. Any exception is
    ''' reported with the ErrorMemory texts and swallowed, so the caller gets no failure signal.
    ''' </summary>
    Friend Sub UnitRename(ByVal unitName As String, ByVal unitNo As Integer)
        Dim thisUnit As Unit_Base
        '--ユニット名称更新
        Try
            ' A nonzero result counts as failure, and the method returns before the cached unit is
            ' touched, so the cached unit keeps its old title.
            If SetUnitData(unitNo, "unitTitle", unitName) <> 0 Then
                Dim caption As String = GetText("ErrorTitle")
                Dim msg As String = GetText("FlowError4")   'フローの編集中にエラーになりました。
                ShowMsg(caption, msg, ConfirmForm.BUTTON_TYPE.OK, False)
                Exit Sub
            End If

            thisUnit = m_AllUnitList(unitNo)
            ' The title is read back through GetUnitTitle instead of assigning unitName, so the
            ' cache holds what the store returned.
            thisUnit.UnitTitle = GetUnitTitle(unitNo)
        Catch ex As Exception
            Dim caption As String = GetText("ErrorTitle")
            Dim msg As String = GetText("ErrorMemory1") + ControlChars.CrLf + _
                                GetText("ErrorMemory2")
            ShowMsg(caption, msg, ConfirmForm.BUTTON_TYPE.OK, False)

            Exit Sub
        End Try
    End Sub
#End Region

#Region "InsertItem"
    ''' <summary>
    ''' Returns True only when InsertUnit returns 0 and nothing throws. Every failure path shows its
    ''' own message first, so callers only need to check the Boolean.
    ''' </summary>
    Friend Function InsertItem(ByVal unitNo As Integer, ByVal selectItemIdent As String) As Boolean
        Try
            ' The limit is a strict greater-than. A flow with 10000 units still accepts an insert,
            ' and one with 10001 is refused. Semicolons in the error text become line breaks
            ' before it is shown.
            If GetUnitCount() > 10000 Then   ' 1 ユニット数が規定値に達した場合
                Dim caption As String = GetText("ErrorTitle")
                Dim msg As String = GetText("FlowError1") + ControlChars.CrLf + _
                                    GetText("FlowError2")   'フローの編集中にエラーになりました。
                ShowMsg(caption, msg.Replace(";", ControlChars.CrLf), ConfirmForm.BUTTON_TYPE.OK, False)
                Return False
            End If

            ' The test is a case-sensitive substring check on the item ident. The warning is only
            ' informational, because the insert at position 0 still goes ahead afterwards.
            If unitNo = 0 And selectItemIdent.IndexOf("CameraImage") < 0 Then
                Dim caption As String = GetText("FlowWarnTitle")
                Dim msg As String = GetText("FlowWarnMsg1") + ControlChars.CrLf + _
                                    GetText("FlowWarnMsg2")
                ShowMsg(caption, msg, ConfirmForm.BUTTON_TYPE.OK, False)
            End If

            If InsertUnit(unitNo, selectItemIdent) <> 0 Then ' ユニットの追加に失敗した場合
                ' ユニット追加の結果が異常な時はエラーアラートを表示する。
                Dim caption As String = GetText("ErrorTitle")   'エラー
                Dim msg As String = GetText("FlowError1") + ControlChars.CrLf + _
                                    GetText("FlowError2")   'フローの編集中にエラーになりました。
                ShowMsg(caption, msg.Replace(";", ControlChars.CrLf), ConfirmForm.BUTTON_TYPE.OK, False)
                Return False
            End If
        Catch ex As Exception
            Dim caption As String = GetText("ErrorTitle")   'エラー
            Dim msg As String = GetText("ErrorMemory1") + ControlChars.CrLf + _
                                GetText("ErrorMemory2")
            ShowMsg(caption, msg, ConfirmForm.BUTTON_TYPE.OK, False)
            Return False
        End Try

        Return True
    End Function

#End Region

#Region "CheckFile"
    ''' <summary>
    ''' Returns a DialogResult as an Integer. It is Yes when IsExistFile returns 0, meaning no
    ''' existing file; otherwise it is whatever the user answers in the Yes/No overwrite prompt.
    ''' </summary>
    Friend Function CheckFile(ByVal fileName As String) As Integer
        Dim ret As Integer
        If IsExistFile(fileName) <> 0 Then
            Dim caption As String = GetText("SaveOverwriteTitle")
            ' The file name is wrapped in literal double quotes ahead of the localized
            ' confirmation text.
            Dim msg As String = """" + fileName + """" + GetText("SaveOverwriteConfirm1") + ControlChars.CrLf + _
                                GetText("SaveOverwriteConfirm2")
            ret = CInt(ShowMsg(caption, msg, ConfirmForm.BUTTON_TYPE.YES_NO, False))
        Else
            ret = CInt(System.Windows.Forms.DialogResult.Yes)
        End If
        Return ret
    End Function
#End Region

#Region "FileSaveProcess"
    ''' <summary>
    ''' Runs as the SaveProgressForm callback and reads checkRet, SaveFileName, saveSceneNo,
    ''' saveUnitNo and saveUnitCount, which SaveSelectedUnit set earlier. It returns 1 for cancel,
    ''' -1 when SaveUnitData fails, and 0 both for a completed save and for a declined overwrite.
    ''' </summary>
    Private Function FileSaveProcess() As Integer
        ' A cancelled file dialog skips the overwrite prompt, so Cancel survives and maps to 1.
        ' Otherwise checkRet is replaced by CheckFile's answer. For example, if the file exists
        ' and the user answers No, checkRet becomes No, the Case Else branch is taken, and 0 is
        ' returned without saving.
        If checkRet <> CInt(DialogResult.Cancel) Then
            checkRet = CheckFile(SaveFileName)
        End If
        Select Case checkRet
            Case CInt(DialogResult.Yes)
                Dim ret As Integer = SaveUnitData(saveSceneNo, saveUnitNo, saveUnitCount, SaveFileName)
                If ret <> 0 Then
                    Return -1
                End If
            Case CInt(DialogResult.Cancel)
                Return 1
            Case Else
        End Select
        Return 0
    End Function
#End Region

#Region "FileLoadProcess"
    ''' <summary>
    ''' Loads only when checkRet equals OK. It inserts at saveUnitNo using INSERT mode and keeps the
    ''' raw result in the loadRet field. Any value other than OK or Cancel, including Yes, returns 0
    ''' without loading.
    ''' </summary>
    Private Function FileLoadProcess() As Integer
        Select Case checkRet
            Case CInt(DialogResult.OK)
                loadRet = LoadUnitData(-1, saveUnitNo, -1, LoadUnitDataMode.INSERT, LoadFileName)
                If loadRet <> 0 Then
                    Return -1
                End If
            Case CInt(DialogResult.Cancel)
                Return 1
            Case Else
        End Select
        Return 0
    End Function
#End Region

#Region "CopySelectedUnit"
    ''' <summary>
    ''' Builds copyItemList from the single unit unitNo, or from selectedUnit when unitNo is -1. End
    ''' markers (TYPE_END, TYPE_FOLDER_ED, TYPE_PARALLELIZE_ED) are never added. On success pasteFlg
    ''' tells the status panel that a paste is possible.
    ''' </summary>
    Private Sub CopySelectedUnit(ByVal unitNo As Integer)
        ' Becomes True once an eligible unit is seen. It gates both the one-time clearing of
        ' copyItemList and the "nothing to copy" warning.
        Dim RetFlg As Boolean
        '--複数選択時の処理
        If ChkCopyUnitLevel() = False Then
            '--コピーアイテムLv=選択アイテムLv　NG
            Dim caption As String = GetText("FlowWarnTitle")        '警告
            Dim msg As String = GetText("FlowWarnMsg3")      'コピーするアイテムが多すぎます。
            ShowMsg(caption, msg, ConfirmForm.BUTTON_TYPE.OK, False)
            Exit Sub
        End If
        RetFlg = False
        If unitNo = -1 Then
            If selectedUnit.Count >= 1 Then
                For index As Integer = 0 To selectedUnit.Count - 1
                    Dim thisUnit As Unit_Base = m_AllUnitList(selectedUnit(index))
                    If Not thisUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_END And _
                       Not thisUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_FOLDER_ED And _
                       Not thisUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZE_ED Then
                        '　※繰り返し終了を除く その他
                        If RetFlg = False Then
                            '--初期（コピーリスト　クリア）
                            copyItemList.Clear()
                            ' Clearing happens only when the first eligible unit is found. If
                            ' every selected unit is an end marker, the previous copy list stays
                            ' intact and FlowWarnMsg9 is shown.
                            RetFlg = True
                        End If
                        '--指定Nｏと同じRootに包含されるか？
                        If IsUnitSelectedByParents(thisUnit.UnitNo) = True Then
                            ' In the multi-select path, a unit for which IsUnitSelectedByParents
                            ' returns True is left out, even though the list may already have been
                            ' cleared for it.
                            Continue For
                        Else
                            copyItemList.Add(thisUnit.UnitNo) '--コピー情報（コピーリスト追加）
                        End If
                    End If
                Next
            End If
        Else
            '--選択ユニットチェック（選択ユニット単独のとき）
            Dim thisUnit As Unit_Base = m_AllUnitList(unitNo)
            '　※繰り返し終了を除く その他
            If Not thisUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_END And _
               Not thisUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_FOLDER_ED And _
               Not thisUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZE_ED Then
                '--初期（コピーリスト　クリア）
                RetFlg = True
                copyItemList.Clear()
                copyItemList.Add(unitNo) '--コピー情報（コピーリスト追加）
            End If
        End If

        If RetFlg = False Then
            '--コピーアイテムなし
            Dim caption As String = GetText("FlowWarnTitle")        '警告
            Dim msg As String = GetText("FlowWarnMsg9")
            ShowMsg(caption, msg, ConfirmForm.BUTTON_TYPE.OK, False)
            Exit Sub
        End If

        ' Sorting leaves the unit numbers in ascending order. The list can still be empty at this
        ' point when every eligible unit was skipped by the parent check, which is why pasteFlg
        ' follows Count rather than RetFlg.
        copyItemList.Sort()

        '--コピー情報ありの場合 貼り付けボタンが押されたときにコピーする処理を行う。
        If copyItemList.Count >= 1 Then
            pasteFlg = True    '--貼り付けフラグON
        Else
            pasteFlg = False    '--貼り付けフラグOFF
        End If

        ' Refreshes the status panel buttons so they reflect the new pasteFlg.
        SetButtonControl()  '--StatusPanelボタン更新

    End Sub
#End Region

#Region "PasteCopiedUnit"
    ''' <summary>
    ''' Checks every entry of copyItemList against the target unitNo before anything is inserted.
    ''' The first failed check shows its message and exits, so no partial paste happens at this
    ''' stage. After the checks pass, AddItemArray inserts the whole list in one call, and the view
    ''' is refreshed, expanded and reselected.
    ''' </summary>
    Private Sub PasteCopiedUnit(ByVal unitNo As Integer)
        '--貼り付け対象のユニットレベルが10以上の時はエラー
        Dim msg As String               '－－エラーメッセージ文字列
        Dim caption As String           '－－エラーキャプション文字列
        Dim msg_str As String           '－－警告メッセージ文字列
        Dim cap_str As String           '－－警告キャプション文字列
        Dim PasteErrFlg As Boolean      '－－貼り付け可否フラグ

        ' Uses the same strict greater-than-10000 unit limit as InsertItem.
        If GetUnitCount() > 10000 Then
            ' 1 ユニット数が規定値に達した場合
            '「フローの編集中にエラーになりました。」
            caption = GetText("ErrorTitle")   'エラー
            msg = GetText("FlowError1") + ControlChars.CrLf + _
                  GetText("FlowError2")
            ShowMsg(caption, msg.Replace(";", ControlChars.CrLf), ConfirmForm.BUTTON_TYPE.OK, False)
            Exit Sub
        End If

        '--貼り付け対象のユニットチェック
        If unitNo < 0 Then
            '--貼り付け対象位置が指定されていない
            cap_str = GetText("FlowWarnTitle")        '警告
            msg_str = GetText("FlowWarnMsg6")
            ShowMsg(cap_str, msg_str, ConfirmForm.BUTTON_TYPE.OK, False)
            Exit Sub
        End If

        ' Only a warning: the paste continues after the message is dismissed.
        If isCameraImageUnit(unitNo) = True And unitNo = 0 Then
            '--位置決めカメラユニットよりも前に挿入しようとした場合
            cap_str = GetText("FlowWarnTitle")        '警告
            msg_str = GetText("FlowWarnMsg1") + ControlChars.CrLf + _
                      GetText("FlowWarnMsg2")
            ShowMsg(cap_str, msg_str, ConfirmForm.BUTTON_TYPE.OK, False)
        End If
        '--コピーRootを取得
        Dim i As Integer
        ' With an empty copyItemList the loop body never runs, and execution goes straight to
        ' AddItemArray.
        For i = 0 To copyItemList.Count - 1
            Dim thisUnit As Unit_Base       '－－現在の選択中のユニット情報
            Dim copiedUnit As Unit_Base     '－－コピーしたユニット情報
            ' unitNo is already known to be non-negative here, so in practice this test rejects
            ' negative entries in copyItemList, reporting them with FlowError6.
            If copyItemList(i) >= 0 And unitNo >= 0 Then
                '－－貼り付け先ユニット情報
                thisUnit = m_AllUnitList(unitNo)

                copiedUnit = m_AllUnitList(copyItemList(i))
                '--貼り付け先ユニットレベルチェック
                If thisUnit.UnitLevel <= 10 Then
                    '--ユニットレベルが10までは（1つでもNGがあるとNG）
                    '--2012.10.10 Add 子孫にペーストする場合、エラーメッセージを表示する
                    If ChkPasteToChild(copyItemList(i), unitNo) = False Then
                        '－－子孫にペーストしようとしている場合
                        cap_str = GetText("FlowWarnTitle")        '警告
                        msg_str = GetText("FlowWarnMsg4")
                        ShowMsg(cap_str, msg_str, ConfirmForm.BUTTON_TYPE.OK, False)
                        Exit Sub
                    End If

                    ' A False result from ChkPasteUnitLevel gives the same FlowWarnMsg5 text as a
                    ' target whose level is above 10.
                    If ChkPasteUnitLevel(copyItemList(i), unitNo) = False Then
                        '－－貼り付け先ユニットのユニットレベルが10に達する
                        ' 1 ユニット数が1 ユニットレベルが10に達する

                        cap_str = GetText("FlowWarnTitle")        '警告
                        msg_str = GetText("FlowWarnMsg5")
                        ShowMsg(cap_str, msg_str, ConfirmForm.BUTTON_TYPE.OK, False)
                        Exit Sub
                    End If
                    '--貼付されるアイテムは許容かどうか
                    '--1.ユニットレベル1並列化処理以外の処理の貼り付け時の解析
                    PasteErrFlg = True
                    ' Only parallelize tasks may be pasted onto a parallelize task whose
                    ' SeniorFolderNo plus 1 equals its own UnitNo. For example, a task at 6 with
                    ' SeniorFolderNo 5 gives 5 + 1 = 6, so pasting a folder there is refused.
                    ' Anywhere else, a copied parallelize task is refused when the target is at
                    ' level 0 or when ParentType reports a TYPE_FOLDER parent.
                    If thisUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZETASK And _
                       thisUnit.SeniorFolderNo + 1 = thisUnit.UnitNo Then
                        '--直下が並列化タスクである並列化に貼付するの並列化タスクは有り
                        If copiedUnit.UnitType <> Unit_Base.UNIT_TYPE.TYPE_PARALLELIZETASK Then
                            '--貼付対象が並列化タスク以外は無し
                            PasteErrFlg = False
                        End If
                    Else
                        '--それ以外はアイテムは無し
                        If copiedUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZETASK Then
                            '貼付対象が並列化タスクは終端に直接貼付無し
                            If thisUnit.UnitLevel = 0 OrElse ParentType(thisUnit.UnitNo, Unit_Base.UNIT_TYPE.TYPE_FOLDER) Then
                                PasteErrFlg = False
                            End If
                        End If
                    End If

                    ' Checked per copied unit, so one disallowed item aborts the paste of the
                    ' whole list.
                    If PasteErrFlg = False Then
                        cap_str = GetText("FlowWarnTitle")        '警告
                        msg_str = GetText("FlowWarnMsg12")
                        ShowMsg(cap_str, msg_str, ConfirmForm.BUTTON_TYPE.OK, False)
                        Exit Sub
                    End If

                Else
                    '--2012.10.10 Add ユニット数チェック時、制限がかかった場合にのみ表示する
                    '--ユニットレベルが11の時は（1つでもNGがある場合はOK）
                    '--ユニット数が1 ユニットレベルが10に達する
                    cap_str = GetText("FlowWarnTitle")        '警告
                    msg_str = GetText("FlowWarnMsg5")
                    ShowMsg(cap_str, msg_str, ConfirmForm.BUTTON_TYPE.OK, False)
                    Exit Sub
                End If
            Else
                '--貼り付け先Noが無効or貼付対象ユニットNoが無効
                cap_str = GetText("ErrorTitle")        'エラー
                msg_str = GetText("FlowError6")
                ShowMsg(cap_str, msg_str, ConfirmForm.BUTTON_TYPE.OK, False)
                Exit Sub
            End If
        Next

        ' A failed AddItemArray shows an error, but the method still goes on to rebuild the list
        ' and reselect.
        If Not AddItemArray(unitNo) Then
            '--選択ユニット追加が失敗->アイテム追加失敗
            caption = GetText("ErrorTitle")
            msg = GetText("FlowError1") + ControlChars.CrLf +
                  GetText("FlowError2")
            ShowMsg(caption, msg.Replace(";", ControlChars.CrLf), ConfirmForm.BUTTON_TYPE.OK, False)
        End If

        '--ユニット情報リストを更新
        If SetAllUnitList(m_AllUnitList) = False Then
            ' When the cached list cannot be rebuilt, the method leaves without expanding or
            ' changing the selection.
            Exit Sub
        End If

        If judgeFlg = True Then
            '－－新規ユニット挿入（貼付）追加直後の判定
            judgeFlg = False
        End If

        '--貼り付け位置の直後のアイテムを選択し属するRootを全開く
        '--フォルダ・並列化単体貼付の時は展開されている場合のみ
        If (m_AllUnitList(unitNo).UnitType <> Unit_Base.UNIT_TYPE.TYPE_FOLDER AndAlso _
            m_AllUnitList(unitNo).UnitType <> Unit_Base.UNIT_TYPE.TYPE_PARALLELIZE AndAlso _
            m_AllUnitList(unitNo).UnitType <> Unit_Base.UNIT_TYPE.TYPE_PARALLELIZETASK) OrElse _
           m_AllUnitList(unitNo).ExpandFlag = 1 Then
            ' Parents are expanded when the unit now at unitNo is not a folder, parallelize or
            ' parallelize-task unit, or when its ExpandFlag is 1. Pasting in front of a collapsed
            ' folder therefore leaves its parents as they were.
            ExpandAllParent(unitNo)
        End If

        '－－貼り付け位置の直後のアイテムを選択
        SetFlowStatus(unitNo, False)

    End Sub
#End Region

#Region "DeletSelectedUnit"
    ''' <summary>
    ''' Collects deletion targets, asks for confirmation, deletes them, then rebuilds the list and
    ''' selects a nearby unit. End markers are never collected. In the multi-select path, units for
    ''' which IsUnitSelectedByParents returns True are also skipped.
    ''' </summary>
    Private Sub DeletSelectedUnit(ByVal unitNo As Integer)
        Dim seniorUnitNo As Integer
        Dim deleteItem As New List(Of Integer)

        '--削除対象Root未選択
        If unitNo = -1 Then
            '--複数選択時の処理
            For Each seniorUnitNo In selectedUnit
                '--指定Nｏと同じRootに包含されるか？
                Dim thisUnit As Unit_Base = m_AllUnitList(seniorUnitNo)

                ' Only a warning: the position-0 camera unit is still collected for deletion if it
                ' passes the type checks below.
                If isCameraImageUnit(thisUnit.UnitNo) = True And thisUnit.UnitNo = 0 Then
                    '--位置決めカメラユニットよりも削除しようとした場合
                    Dim cap_str As String = GetText("FlowWarnTitle")        '警告
                    Dim msg_str As String = GetText("FlowWarnMsg1") + ControlChars.CrLf + GetText("FlowWarnMsg2")
                    ShowMsg(cap_str, msg_str, ConfirmForm.BUTTON_TYPE.OK, False)
                End If
                If thisUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_END Or _
                   thisUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_FOLDER_ED Or _
                   thisUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZE_ED Then

                    ' 終端フォルダ、並列化終端は選択できない

                Else
                    If IsUnitSelectedByParents(seniorUnitNo) = True Then
                        Continue For
                    Else
                        deleteItem.Add(seniorUnitNo)
                    End If
                End If
            Next
        Else
            '--選択対象が終端フォルダ、並列化終端で無い時
            Dim thisUnit As Unit_Base = m_AllUnitList(unitNo)

            If isCameraImageUnit(thisUnit.UnitNo) = True And thisUnit.UnitNo = 0 Then
                '--位置決めカメラユニットよりも削除しようとした場合
                Dim cap_str As String = GetText("FlowWarnTitle")        '警告
                Dim msg_str As String = GetText("FlowWarnMsg1") + ControlChars.CrLf + GetText("FlowWarnMsg2")
                ShowMsg(cap_str, msg_str, ConfirmForm.BUTTON_TYPE.OK, False)
            End If

            If Not thisUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_END And _
               Not thisUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_FOLDER_ED And _
               Not thisUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZE_ED Then
                deleteItem.Add(unitNo)
            End If
        End If

        ' FlowWarnMsg8 is shown when every candidate was an end marker or was skipped by the
        ' parent check.
        If deleteItem.Count <= 0 Then
            Dim cap_str As String = GetText("FlowWarnTitle")        '警告
            Dim msg_str As String = GetText("FlowWarnMsg8")         '削除対象が指定されていない　または　削除対象が終端フォルダなど
            ShowMsg(cap_str, msg_str, ConfirmForm.BUTTON_TYPE.OK, False)
            Exit Sub
        End If

        deleteItem.Sort()

        If deleteItem.Count > 0 Then
            '--取り消し対象（下位）より削除
            Dim caption As String = GetText("DeleteTitle")
            Dim msg As String = GetText("DeleteExplain1") + ControlChars.CrLf + _
                                GetText("DeleteExplain2")

            ' The answer goes into the shared checkRet field, and anything other than Yes cancels
            ' without deleting.
            checkRet = CInt(ShowMsg(caption, msg, ConfirmForm.BUTTON_TYPE.YES_NO, False))
            If checkRet <> CInt(DialogResult.Yes) Then
                Exit Sub
            End If

            ' Deletion runs from the highest unit number down. Any renumbering of units after a
            ' removed one therefore cannot change the numbers still waiting to be deleted.
            For i As Integer = deleteItem.Count - 1 To 0 Step -1
                DeleteUnitProc(deleteItem(i))
            Next

            '--ユニット情報リストを更新
            If SetAllUnitList(m_AllUnitList) = False Then
                Exit Sub
            End If
            If judgeFlg = True Then
                judgeFlg = False
            End If
            '--削除した位置の直後のアイテムを選択し属するRootを全開く
            Dim targetNo As Integer = unitNo                            '＊削除対象が単体の時
            If unitNo = -1 Then
                ' For a multi-selection the smallest deleted unit number is used as the place to
                ' reselect.
                targetNo = GetMinValueOfList(deleteItem)                '＊複数選択の時の基準（最上段のユニットNoを取得）
            End If
            ' A target at or past the last index of the rebuilt list moves up by one, except 0,
            ' which is never decremented. For example, with 8 units (indices 0 to 7) a target of 7
            ' becomes 6.
            If targetNo >= m_AllUnitList.Count - 1 AndAlso targetNo <> 0 Then
                '--全体の中で、サイズがオーバーの時
                targetNo -= 1                                           '目的のユニットNoを-1 する（一つ上のNoにする）
            End If
            ExpandAllParent(targetNo)
            '--削除位置の直後に選択
            SetFlowStatus(targetNo, True)

        End If
    End Sub
#End Region

#Region "RenameSelectedUnit"
    ''' <summary>
    ''' Refuses a negative unit number and end markers. It then opens the Keyboard dialog captioned
    ''' "number.title", preloaded with the stored unitTitle. On OK it renames the unit, redraws the
    ''' panel, and empties the copy list so no paste remains pending.
    ''' </summary>
    Private Sub RenameSelectedUnit(ByVal unitNo As Integer)
        If unitNo < 0 Then
            Dim cap_str As String = GetText("FlowWarnTitle")        '警告
            Dim msg_str As String = GetText("FlowWarnMsg6")
            ShowMsg(cap_str, msg_str, ConfirmForm.BUTTON_TYPE.OK, False)
            Exit Sub
        End If

        Dim thisUnit As Unit_Base = m_AllUnitList(unitNo)
        If thisUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_END Or _
           thisUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_FOLDER_ED Or _
           thisUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZE_ED Then
            '--終端、終端フォルダ、並列化終端は名称変更不可
            Dim cap_str As String = GetText("FlowWarnTitle")        '警告
            Dim msg_str As String = GetText("FlowWarnMsg11")
            ShowMsg(cap_str, msg_str, ConfirmForm.BUTTON_TYPE.OK, False)
            Exit Sub
        End If

        Using kbd As New Keyboard
            kbd.Text = unitNo.ToString + "." + GetUnitTitle(unitNo)
            Dim TextString As String = ""
            ' The editable text comes from the stored unitTitle through GetUnitData, while the
            ' caption uses GetUnitTitle.
            GetUnitData(unitNo, "unitTitle", TextString)
            kbd.TextString = TextString
            '--名称入力枠を拡大
            kbd.MaxLength = 1023
            kbd.MultiLine = False
            If kbd.ShowDialog() = DialogResult.OK Then
                ' UnitRename reports its own errors and returns nothing. The panel refresh and the
                ' copy-list clearing below run even when the rename failed.
                UnitRename(kbd.TextString, unitNo)

                '--2012.10.10 Add
                RefreshPanel()

                '--コピー・貼付をクリア
                copyItemList.Clear()        'クリア
                pasteFlg = False        '--貼り付けフラグOFF

                '--StatusPanelボタン更新
                SetButtonControl()

            End If
        End Using
    End Sub
#End Region

#Region "MkaeNewFolderUnit"
    ''' <summary>
    ''' Inserts a new unit of type folderIdent at unitNo. When that ident is "FolderStart", a
    ''' "FolderEnd" unit is also inserted right after it, and the start unit is removed again if the
    ''' end insert fails. The target's UnitLevel must be below 10, which is stricter than the
    ''' 10-or-less rule used for pasting.
    ''' </summary>
    Private Sub MakeNewFolderUnit(ByVal unitNo As Integer)
        '--Rootの最後に新規フォルダを設置
        If unitNo < 0 Then
            Dim cap_str As String = GetText("ErrorTitle")        'エラー
            Dim msg_str As String = GetText("FlowWarnMsg6")
            ShowMsg(cap_str, msg_str, ConfirmForm.BUTTON_TYPE.OK, False)
            Exit Sub
        End If

        If GetUnitCount() > 10000 Then
            '「フローの編集中にエラーになりました。」
            Dim caption As String = GetText("ErrorTitle")   'エラー
            Dim msg As String = GetText("FlowError1") + ControlChars.CrLf + _
                                GetText("FlowError2")   'フローの編集中にエラーになりました。
            ShowMsg(caption, msg.Replace(";", ControlChars.CrLf), ConfirmForm.BUTTON_TYPE.OK, False)   'フローの編集中にエラーになりました
            Exit Sub
        End If

        If unitNo = -1 Then
            '--チェック対象が未選択の時
            '--警告 チェック対象を選択してください。
            Dim caption As String = GetText("FlowWarnTitle")        '警告
            Dim msg As String = GetText("FlowWarnMsg6")             'チェック対象を選択してください。
            ShowMsg(caption, msg, ConfirmForm.BUTTON_TYPE.OK, False)
            Exit Sub
        End If

        Dim thisUnit As Unit_Base = m_AllUnitList(unitNo)
        '--Rootの直後に新規フォルダを設置
        If thisUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZETASK AndAlso
               m_AllUnitList(unitNo - 1).UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZE Then
            Exit Sub
        End If

        ' The limit is strict: a target at level 9 accepts a folder, while level 10 is refused
        ' with FlowWarnMsg5.
        If thisUnit.UnitLevel < 10 Then

            ' Stays unitNo + 1 only when both the start and the end were inserted; every other
            ' path resets it to unitNo, which skips SetBranch. On success the unit that was at
            ' unitNo now sits at unitNo + 2. For example, inserting at 4 puts the start at 4 and
            ' the end at 5, moves the old unit to 6, and calls SetBranch(6, 4).
            Dim nextUnitNo As Integer = unitNo + 1
            ' Control へ追加
            '--2012.10.10 Change
            If Me.InsertItem(unitNo, folderIdent) AndAlso folderIdent = "FolderStart" Then

                Call SetUnitData(unitNo, 1, 1.0)
                If Not InsertItem(unitNo + 1, "FolderEnd") Then
                    ' Rolls back the start unit so that no folder start is left without its
                    ' matching end.
                    DeleteUnit(unitNo)
                    nextUnitNo = unitNo
                End If
            Else
                nextUnitNo = unitNo
            End If

            '--既存の分岐の分岐元を現在の処理の次のユニットにする
            If nextUnitNo <> unitNo AndAlso unitNo < GetUnitCount() Then SetBranch(unitNo + 2, unitNo)                                           ' 2:終端フォルダユニット
            '--ユニット情報リストを更新
            If SetAllUnitList(m_AllUnitList) = False Then
                Exit Sub
            End If
            If judgeFlg = True Then
                judgeFlg = False
            End If
            '--追加アイテムの位置にあったアイテムを下位にずらし1番目にアイテムを挿入・選択
            ExpandAllParent(unitNo)
            ' After a successful insert, the unit at unitNo is the new folder start, and it is
            ' expanded into view and selected.
            SetFlowStatus(unitNo, True)
        Else
            '--ユニット数が1 ユニットレベルが10に達する
            Dim cap_str As String = GetText("FlowWarnTitle")        '警告
            Dim msg_str As String = GetText("FlowWarnMsg5")
            ShowMsg(cap_str, msg_str, ConfirmForm.BUTTON_TYPE.OK, False)
            Exit Sub

        End If
    End Sub
#End Region

#Region "SaveSelectedUnit"
    ''' <summary>
    ''' Records what to save in saveUnitNo, saveSceneNo and saveUnitCount, proposes a default file
    ''' name, and lets the user choose a location. FileSaveProcess then runs under SaveProgressForm
    ''' and reads those fields together with checkRet and SaveFileName. End markers and negative
    ''' unit numbers are refused.
    ''' </summary>
    Private Sub SaveSelectedUnit(ByVal unitNo As Integer)
        '--単体時の処理
        Dim UnitName As String
        Dim thisUnit As Unit_Base
        Dim cap_str As String
        Dim msg_str As String

        If unitNo < 0 Then
            cap_str = GetText("FlowWarnTitle")
            msg_str = GetText("FlowWarnMsg6")
            ShowMsg(cap_str, msg_str, ConfirmForm.BUTTON_TYPE.OK, False)
            Exit Sub
        End If

        thisUnit = m_AllUnitList(unitNo)
        If thisUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_END Or _
           thisUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_FOLDER_ED Or _
           thisUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZE_ED Then

            '--終端、終端フォルダ、並列化終端は保存できない
            cap_str = GetText("FlowWarnTitle")
            msg_str = GetText("FlowWarnMsg10")
            ShowMsg(cap_str, msg_str, ConfirmForm.BUTTON_TYPE.OK, False)
            Exit Sub
        End If

        saveUnitNo = unitNo
        saveSceneNo = GetSceneNo()
        saveUnitCount = 1

        Dim UnitIdent As String = GetUnitItemIdent(saveUnitNo)
        ' The default name has the form S{scene}_U{unit}_{ident}.unt; for example, scene 2, unit 5
        ' and ident FolderStart give "S2_U5_FolderStart.unt".
        UnitName = "S" + saveSceneNo.ToString + "_U" + saveUnitNo.ToString + "_" + UnitIdent + ".unt"

        If UnitIdent = "FolderStart" Then
            Dim xThisUnit As Unit_Base = m_AllUnitList(saveUnitNo)
            ' A folder is saved together with its contents. With the start at 5 and FolderEndNo 9,
            ' the count is 9 - 5 + 1 = 5 units, both ends included.
            saveUnitCount = xThisUnit.FolderEndNo - saveUnitNo + 1
        End If

        Using fe As New FileExplorer
            fe.Filter = GetText("UnitFile")
            fe.FilterIndex = 0
            fe.RootFolder = GetFolderPath(FOLDERNAME.SHARED)
            fe.SelectedFolder = GetFolderPath(FOLDERNAME.UNIT)
            fe.ExSupportFolder = {"RAMDISK"}
            fe.SelectedFile = UnitName
            checkRet = CInt(fe.ShowDialog())

            Dim SaveFolder As String = fe.SelectedFolder

            ' SaveFileName is built from the folder, which goes through SetTerminateBackslash,
            ' plus the file name. It is updated before the cancel check, so it changes even when
            ' the dialog is cancelled.
            SaveFileName = SetTerminateBackslash(fe.SelectedFolder) + fe.SelectedFile
            If checkRet = CInt(DialogResult.Cancel) Then
                Exit Sub
            End If

            ' checkRet is not Cancel at this point, so FileSaveProcess will run CheckFile and may
            ' ask about overwriting before SaveUnitData is called.
            Using spd As New SaveProgressForm(AddressOf FileSaveProcess, Nothing, 1, 0)

                If spd.ShowDialog() = DialogResult.Cancel Then
                    Exit Sub
                End If

            End Using

        End Using
    End Sub
#End Region

End Class
