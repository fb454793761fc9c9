' Builds the in-memory list of units that the flow viewer draws, with one builder for each kind of
' flow line: folder start, parallel or If start, parallel task branch, ordinary step, folder end
' and parallel end. Each builder reads the unit's ident, title, judge value and expand flag
' through the form's lookup helpers. It then links the unit to the unit number it flows into and
' appends it to UnitList, so list index equals unit number when units are built in order from 0.
' The ByRef levelCount and seniorFolderUnit are shared across calls: starts raise the level and
' record themselves as the enclosing unit for that level, while ends and the last step of a branch
' lower it. Any structural error disables the form, shows a message, closes the form and returns
' False. SetUnitList indexes every unit up to GetUnitCount(), so it needs the whole list built
' first; SetUnitEnable then reads the member lists it attaches.
Imports FZ_FormBase.FZ_FormBase
Imports FZ_PanDASupport

Partial Public Class FlowViewerForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

#Region "フィールド"
#End Region

#Region "コントロール"
#End Region

    ''' <summary>
    ''' フォルダユニットを設定する。
    ''' </summary>
    ''' <param name="UnitList">ユニットのコレクション</param>
    ''' <param name="unitNo">作成するユニット〔開始〕ブロックの識別子</param>
    ''' <param name="levelCount">現在の階層番号</param>
    ''' <param name="seniorFolderUnit">階層毎のフォルダユニット管理配列</param>
    ''' <param name="itemCount">アイコンイメージリストのインデックス</param>
    ''' <returns>True：成功，False：失敗</returns>
    ''' <remarks></remarks>
    Private Function SetFolderUnit(ByRef UnitList As List(Of Unit_Base), _
                                   ByVal unitNo As Integer, ByRef levelCount As Integer, _
                                   ByRef seniorFolderUnit As Integer(), ByVal itemCount As Integer) As Boolean

        '--------------------------------------------------------------------
        'フォルダユニット設定
        '--------------------------------------------------------------------

        Dim FolderUnitData As FolderUnit = New FolderUnit(Me)

        ' ユニット配下のユニット数
        FolderUnitData.UnitLayerEndNo = 0

        ' ユニット識別子を設定
        FolderUnitData.UnitNo = unitNo

        ' ユニット項目識別子を設定
        FolderUnitData.UnitIdent = GetUnitItemIdent(unitNo)

        ' ユニットタイトルを設定
        FolderUnitData.UnitTitle = GetUnitTitle(unitNo)

        ' ユニットジャッジを設定
        If judgeFlg = True Then
            ' A folder start is linked only to the line right after it, with one branch. The judge
            ' value is fetched only while judgeFlg is set; otherwise it is stored as 0.
            FolderUnitData.UnitJudge = GetUnitJudge(unitNo)
        Else
            FolderUnitData.UnitJudge = 0
        End If

        ' ユニットフォルダ終端No設定
        FolderUnitData.FolderEndNo = unitNo

        ' ユニット実行不可能状態設定
        FolderUnitData.UnitEnable = False

        ' ユニットレベル数設定
        FolderUnitData.UnitLevel = levelCount

        ' フォルダユニットを取得
        If levelCount <= 10 Then
            ' seniorFolderUnit is indexed from 0 to 10, so it must hold at least 11 slots. A level
            ' above 10 reads slot 10 instead of overflowing the array.
            FolderUnitData.SeniorFolderNo = seniorFolderUnit(levelCount)
        Else
            FolderUnitData.SeniorFolderNo = seniorFolderUnit(10)
        End If

        ' レベル数をカウントアップ
        levelCount = levelCount + 1
        ' Once the level is raised, this unit becomes the enclosing unit for every unit built at
        ' the new level. For example, a folder at level 3 writes its number into slot 4.
        If levelCount <= 10 Then
            ' The slot for the new level is overwritten, so a later sibling block at the same
            ' level replaces an earlier one.
            seniorFolderUnit(levelCount) = FolderUnitData.UnitNo
        Else
            'フォームコントロールを使用不可
            DisableFormControl()
            'メッセージを設定して表示
            Dim title As String = GetText("ErrorTitle")
            ' The message names the failing unit as "number.title". Because levelCount was already
            ' raised through ByRef, the caller sees the overflowed level, and no unit is added.
            Dim msg As String = unitNo.ToString() & "." & GetUnitTitle(unitNo)
            Dim msgString As String = GetText("MessageFormClose") & _
                                        vbCrLf & GetText("FlowWarnMsg5") & _
                                        vbCrLf & msg
            Call FZ_SharedClass.ShowMsg(title, msgString, FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.BUTTON_OK, False)
            'フォームを閉じる
            Me.Close()
            ' False tells the caller to stop building, because the form is already closing.
            Return False
        End If

        ' The folder is linked to the next line only if that line is below GetUnitCount(); the
        ' terminal pseudo-unit numbered GetUnitCount() is never linked from here.
        If FolderUnitData.UnitNo < GetUnitCount() - 1 Then
            FolderUnitData.AddNextUnitNo(FolderUnitData.UnitNo + 1)
        End If

        FolderUnitData.BranchCount = 1

        ' 展開フラグを設定
        Dim expandFlg As Double
        ' The key used to read the expand flag depends on the form-level folderIdent:
        ' "FolderStart" reads parameter index 1, and every other value reads the "expand" key.
        If folderIdent = "Folder" Then
            GetUnitData(FolderUnitData.UnitNo, "expand", expandFlg)
        ElseIf folderIdent = "FolderStart" Then
            GetUnitData(FolderUnitData.UnitNo, 1, expandFlg)
        Else
            GetUnitData(FolderUnitData.UnitNo, "expand", expandFlg)
        End If
        ' The flag comes back as a Double and is converted with CInt, which rounds, so a stored
        ' 0.6 becomes 1.
        FolderUnitData.ExpandFlag = CInt(expandFlg)

        ' アイコンイメージを設定
        FolderUnitData.IconImage = tvwItemList.ImageList.Images(itemCount)

        ' ユニットリージョンを更新
        FolderUnitData.UpdateUnitRegion()

        ' ユニットタイプを設定
        FolderUnitData.UnitType = Unit_Base.UNIT_TYPE.TYPE_FOLDER

        ' The unit is added only after all fields are set, so any unit that fails validation is
        ' never added to the list.
        UnitList.Add(FolderUnitData)
        Return True

    End Function

    ''' <summary>
    ''' 並列(開始)ユニットを設定する。
    ''' </summary>
    ''' <param name="UnitList">ユニットのコレクション</param>
    ''' <param name="unitNo">作成するユニット頭のブロックの識別子</param>
    ''' <param name="levelCount">現在の階層番号</param>
    ''' <param name="seniorFolderUnit">階層毎のフォルダユニット管理配列</param>
    ''' <param name="itemCount">アイコンイメージリストのインデックス</param>
    ''' <returns>True：成功，False：失敗</returns>
    ''' <remarks></remarks>
    Private Function SetParallelizeUnit(ByRef UnitList As List(Of Unit_Base), _
                                        ByVal unitNo As Integer, ByRef levelCount As Integer, _
                                        ByRef seniorFolderUnit As Integer(), ByVal itemCount As Integer) As Boolean

        '--------------------------------------------------------------------
        '並列(開始)ユニット設定
        '--------------------------------------------------------------------

        Dim ParallelizeUnitData As ParallelizeUnit = New ParallelizeUnit(Me)
        ' nextNo scans forward from the line after the start to collect branch heads. levelCheck
        ' tracks nesting depth during the scan, and it counts as the start's own depth when it
        ' equals levelCount + 1.
        Dim nextNo As Integer
        Dim levelCheck As Integer

        ' ユニット配下のユニット数
        ParallelizeUnitData.UnitLayerEndNo = 0

        ' ユニット識別子を設定
        ParallelizeUnitData.UnitNo = unitNo

        ' ユニット項目識別子を設定
        ParallelizeUnitData.UnitIdent = GetUnitItemIdent(unitNo)

        ' ユニットタイトルを設定
        ParallelizeUnitData.UnitTitle = GetUnitTitle(unitNo)

        ' ユニットジャッジを設定
        If judgeFlg = True Then
            ' Same judge rule as the folder builder: the real value only while judgeFlg is set,
            ' otherwise 0.
            ParallelizeUnitData.UnitJudge = GetUnitJudge(unitNo)
        Else
            ParallelizeUnitData.UnitJudge = 0
        End If

        ' ユニットフォルダ終端No設定
        ParallelizeUnitData.FolderEndNo = unitNo

        ' ユニット実行不可能状態設定
        ParallelizeUnitData.UnitEnable = False

        ' アイコンイメージを設定
        ParallelizeUnitData.IconImage = tvwItemList.ImageList.Images(itemCount)

        ' ユニットレベル数設定
        ParallelizeUnitData.UnitLevel = levelCount

        ' フォルダユニットを取得
        If levelCount <= 10 Then
            ' The parent lookup and the level raise follow the same 0..10 slot rule as
            ' SetFolderUnit.
            ParallelizeUnitData.SeniorFolderNo = seniorFolderUnit(levelCount)
        Else
            ParallelizeUnitData.SeniorFolderNo = seniorFolderUnit(10)
        End If

        ' After this increment, the branches of this block sit at levelCount, and levelCheck
        ' starts one above that.
        levelCount = levelCount + 1
        If levelCount <= 10 Then
            seniorFolderUnit(levelCount) = ParallelizeUnitData.UnitNo
        Else
            'フォームコントロールを使用不可
            DisableFormControl()
            'メッセージを設定して表示
            Dim title As String = GetText("ErrorTitle")
            ' Level overflow uses message FlowWarnMsg5, while structural errors below use
            ' FlowError15.
            Dim msg As String = unitNo.ToString() & "." & GetUnitTitle(unitNo)
            Dim msgString As String = GetText("MessageFormClose") & _
                                        vbCrLf & GetText("FlowWarnMsg5") & _
                                        vbCrLf & msg
            Call FZ_SharedClass.ShowMsg(title, msgString, FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.BUTTON_OK, False)
            'フォームを閉じる
            Me.Close()
            Return False
        End If

        '次のチェック番号を設定
        nextNo = unitNo + 1

        '階層数を設定
        levelCheck = levelCount + 1

        ' A parallel start must be followed directly by a task line; an If is exempt because its
        ' first branch can begin with an ordinary step.
        If GetUnitItemIdent(unitNo) <> "If" And Not IsBlockTask(nextNo) Then
            DisableFormControl()
            'メッセージを設定して表示
            Dim title As String = GetText("ErrorTitle")
            Dim msg As String = unitNo.ToString() & "." & GetUnitTitle(unitNo)
            Dim msgString As String = GetText("MessageFormClose") & _
                                        vbCrLf & GetText("FlowError15") & _
                                        vbCrLf & msg
            Call FZ_SharedClass.ShowMsg(title, msgString, FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.BUTTON_OK, False)
            'フォームを閉じる
            Me.Close()
            ' Returning here means the structure is invalid before any branch was linked, and the
            ' unit is not added.
            Return False
        End If

        '次のユニットがブロックユニット終了かつ階層数が一致する場合
        If IsBlockUnitEnd(nextNo) And levelCheck = levelCount + 1 Then
            '子ユニットとして登録
            ParallelizeUnitData.AddNextUnitNo(nextNo)
            '分岐数を更新
            ParallelizeUnitData.BranchCount = 1
        Else
            '次のユニットがタスクブロック開始で、次の次のユニットがブロックユニット開始、またはブロックユニットの場合

            While Not (IsBlockUnitEnd(nextNo) And levelCheck = levelCount + 1)
                '次のユニットがブロックタスク開始(If含む)の場合
                If IsBlockTask(nextNo) And levelCheck = levelCount + 1 Then
                    '子ユニットとして登録
                    ParallelizeUnitData.AddNextUnitNo(nextNo)
                    '分岐数を更新
                    ParallelizeUnitData.BranchCount += 1
                End If

                ' Nested starts deepen the scan, so task lines inside them are ignored. For
                ' example, with units 6 and 8 as tasks and 9 as the block end at depth, start 5
                ' links 6 and 8 and ends with BranchCount 2.
                If IsBlockUnit(nextNo) Or IsBlockStart(nextNo) Then
                    ' For an If whose first line is not a task, the first nested start met at the
                    ' If's own depth becomes the single branch head, but only while BranchCount is
                    ' 0.
                    If GetUnitItemIdent(unitNo) = "If" AndAlso ParallelizeUnitData.BranchCount = 0 And levelCheck = levelCount + 1 Then
                        '子ユニットとして登録
                        ParallelizeUnitData.AddNextUnitNo(nextNo)
                        '分岐数を更新
                        ParallelizeUnitData.BranchCount = 1
                    End If
                    ' Raising levelCheck makes the depth test fail for everything inside the
                    ' nested block until its end brings levelCheck back down.
                    levelCheck = levelCheck + 1
                ElseIf IsBlockUnitEnd(nextNo) Or IsBlockEnd(nextNo) Then
                    ' A nested end returns the depth to the enclosing level. The loop condition
                    ' itself stops only on a block unit end at the start's own depth.
                    levelCheck = levelCheck - 1
                ElseIf GetUnitItemIdent(unitNo) = "If" And ParallelizeUnitData.BranchCount = 0 And levelCheck = levelCount + 1 Then
                    '子ユニットとして登録
                    ParallelizeUnitData.AddNextUnitNo(nextNo)
                    '分岐数を更新
                    ParallelizeUnitData.BranchCount = 1
                End If

                ' 次のユニットへ
                nextNo += 1
                ' The scan may reach index GetUnitCount() (the END pseudo-unit) but not beyond;
                ' running past it means the block end was never found.
                If nextNo > GetUnitCount() Then
                    DisableFormControl()
                    'メッセージを設定して表示
                    Dim title As String = GetText("ErrorTitle")
                    Dim msg As String = unitNo.ToString() & "." & GetUnitTitle(unitNo)
                    Dim msgString As String = GetText("MessageFormClose") & _
                                                vbCrLf & GetText("FlowError15") & _
                                                vbCrLf & msg
                    Call FZ_SharedClass.ShowMsg(title, msgString, FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.BUTTON_OK, False)
                    'フォームを閉じる
                    Me.Close()
                    Return False
                End If
            End While
        End If

        ' 展開フラグを設定
        Dim expandFlg As Double
        ' The expand flag always uses the "expand" key here, unlike the folder builder.
        GetUnitData(ParallelizeUnitData.UnitNo, "expand", expandFlg)
        ParallelizeUnitData.ExpandFlag = CInt(expandFlg)

        ' ユニットリージョンを更新
        ParallelizeUnitData.UpdateUnitRegion()

        'ユニットタイプを設定
        ParallelizeUnitData.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZE

        ' The parallel start is appended with its branch heads already linked, so later passes can
        ' follow them.
        UnitList.Add(ParallelizeUnitData)
        Return True

    End Function

    ''' <summary>
    ''' 並列タスクユニットを設定する。
    ''' </summary>
    ''' <param name="UnitList">ユニットのコレクション</param>
    ''' <param name="unitNo">作成するユニット「タスクブロック」の識別子</param>
    ''' <param name="levelCount">現在の階層番号</param>
    ''' <param name="seniorFolderUnit">階層毎のフォルダユニット管理配列</param>
    ''' <param name="itemCount">アイコンイメージリストのインデックス</param>
    ''' <returns>True：成功，False：失敗</returns>
    ''' <remarks></remarks>
    Private Function SetParallelizeTask(ByRef UnitList As List(Of Unit_Base), _
                                        ByVal unitNo As Integer, ByRef levelCount As Integer, _
                                        ByRef seniorFolderUnit As Integer(), ByVal itemCount As Integer) As Boolean

        '--------------------------------------------------------------------
        '並列タスクユニットを設定
        '--------------------------------------------------------------------

        Dim ParallelizeTask As ParallelizeTask = New ParallelizeTask(Me)
        ' Before a task branch is built, it must sit directly inside a block start whose ident
        ' pairs with this task's ident.
        Dim nextNo As Integer
        Dim levelCheck As Integer

        ' upperFlg stays True, meaning "no valid parent", unless the backward scan proves
        ' otherwise.
        Dim upperFlg As Boolean = True
        ' The scan walks back through UnitList by index, which relies on each earlier unit sitting
        ' at the index equal to its unit number.
        For Loop1 As Integer = unitNo - 1 To 0 Step -1
            ' The first earlier unit with a lower level is the nearest enclosing unit; siblings
            ' and deeper units are skipped.
            Dim upperData As Unit_Base = UnitList(Loop1)
            '上位にブロックユニット(開始)が存在するか
            If levelCount > upperData.UnitLevel Then
                '上位にブロックユニットが存在すればタスクブロックが自身のブロックユニット配下にあるか
                Dim blockIndex As Integer = Array.IndexOf(unitIdentListBlockTask, GetUnitItemIdent(unitNo))
                ' unitIdentListBlockTask and unitIdentListBlockUnit are read as parallel arrays:
                ' the task ident's position picks the block ident it must belong to.
                If Not unitIdentListBlockUnit(blockIndex).Equals(upperData.UnitIdent) Then
                    ' A mismatched parent ends the scan with upperFlg still True, so it is
                    ' reported the same way as having no parent.
                    Exit For
                End If
                ' Only a matching parent clears the flag and lets building continue.
                upperFlg = False
                Exit For
            End If
        Next

        '上位ブロックユニットが存在しない場合
        If upperFlg = True Then
            ' A task with no enclosing block, or under the wrong kind of block, fails with
            ' FlowError15.
            DisableFormControl()
            'メッセージを設定して表示
            Dim title As String = GetText("ErrorTitle")
            Dim msg As String = GetText("MessageFormClose") & _
                                vbCrLf & GetText("FlowError15") & _
                                vbCrLf & unitNo.ToString() & "." & GetUnitTitle(unitNo)
            Call FZ_SharedClass.ShowMsg(title, msg, FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.BUTTON_OK, False)
            'フォームを閉じる
            Me.Close()
            Return False
        End If

        ' ユニット配下のユニット数
        ParallelizeTask.UnitLayerEndNo = 0

        ' ユニット識別子を設定
        ParallelizeTask.UnitNo = unitNo

        ' ユニット項目識別子を設定
        ParallelizeTask.UnitIdent = GetUnitItemIdent(unitNo)

        ' ユニットタイトルを設定
        ParallelizeTask.UnitTitle = GetUnitTitle(unitNo)

        ' ユニットジャッジを設定
        If judgeFlg = True Then
            ParallelizeTask.UnitJudge = GetUnitJudge(unitNo)
        Else
            ParallelizeTask.UnitJudge = 0
        End If

        ' ユニットフォルダ終端No設定
        ParallelizeTask.FolderEndNo = unitNo

        ' ユニット実行不可能状態設定
        ParallelizeTask.UnitEnable = False

        ' アイコンイメージを設定
        ParallelizeTask.IconImage = tvwItemList.ImageList.Images(itemCount)

        ' ユニットレベル数設定
        ParallelizeTask.UnitLevel = levelCount

        ' フォルダユニットを取得
        If levelCount <= 10 Then
            ' The parent and level handling are the same as in the other start builders. The
            ' task's own body is built one level deeper.
            ParallelizeTask.SeniorFolderNo = seniorFolderUnit(levelCount)
        Else
            ParallelizeTask.SeniorFolderNo = seniorFolderUnit(10)
        End If

        ' levelCount now points at the level of the task's body.
        levelCount = levelCount + 1
        If levelCount <= 10 Then
            seniorFolderUnit(levelCount) = ParallelizeTask.UnitNo
        Else
            'フォームコントロールを使用不可
            DisableFormControl()
            'メッセージを設定して表示
            Dim title As String = GetText("ErrorTitle")
            Dim msg As String = unitNo.ToString() & "." & GetUnitTitle(unitNo)
            Dim msgString As String = GetText("MessageFormClose") & _
                                        vbCrLf & GetText("FlowWarnMsg5") & _
                                        vbCrLf & msg
            Call FZ_SharedClass.ShowMsg(title, msgString, FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.BUTTON_OK, False)
            'フォームを閉じる
            Me.Close()
            Return False
        End If

        '次のチェック番号を設定
        nextNo = unitNo + 1

        '階層数を設定
        levelCheck = levelCount

        '次のユニットがブロックタスクユニット(If含む)の場合
        If IsBlockTask(nextNo) Then
            '次のユニットがタスクブロック終了かつ階層数が一致する場合
            While Not (IsBlockUnitEnd(nextNo) And levelCheck = levelCount)
                ' This loop runs only for an empty branch, where the next line is another task. It
                ' skips the remaining branches, counting nested starts and ends, until it reaches
                ' the end at the body level.
                If IsBlockUnit(nextNo) Or IsBlockStart(nextNo) Then
                    levelCheck = levelCheck + 1
                ElseIf IsBlockUnitEnd(nextNo) Or IsBlockEnd(nextNo) Then
                    ' Nested ends bring levelCheck back, so only the outer block's end stops the
                    ' loop.
                    levelCheck = levelCheck - 1
                End If

                ' 次のユニットへ
                nextNo += 1
                ' If no matching end is found before the unit count is exceeded, the block is
                ' unclosed and the form closes.
                If nextNo > GetUnitCount() Then
                    DisableFormControl()
                    'メッセージを設定して表示
                    Dim title As String = GetText("ErrorTitle")
                    Dim msg As String = unitNo.ToString() & "." & GetUnitTitle(unitNo)
                    Dim msgString As String = GetText("MessageFormClose") & _
                                                vbCrLf & GetText("FlowError15") & _
                                                vbCrLf & msg
                    Call FZ_SharedClass.ShowMsg(title, msgString, FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.BUTTON_OK, False)
                    'フォームを閉じる
                    Me.Close()
                    Return False
                End If
            End While
            ' An empty branch adds no body level, so the level raised above is undone. Example: a
            ' task at level 1 followed directly by a task ends linked to the block end and leaves
            ' levelCount at 1.
            levelCount = levelCount - 1
        ElseIf IsBlockUnitEnd(nextNo) Then
            ' A task followed directly by the block end is also empty, so the level drops back,
            ' and the link below points at that end.
            levelCount = levelCount - 1
        End If

        ' The link is the first body line for a normal branch, or the block end for an empty one;
        ' there is always exactly one.
        ParallelizeTask.AddNextUnitNo(nextNo)
        ParallelizeTask.BranchCount = 1

        ' 展開フラグを設定
        Dim expandFlg As Double
        GetUnitData(ParallelizeTask.UnitNo, "expand", expandFlg)
        ParallelizeTask.ExpandFlag = CInt(expandFlg)

        ' ユニットリージョンを更新
        ParallelizeTask.UpdateUnitRegion()

        'ユニットタイプを設定
        ParallelizeTask.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZETASK

        UnitList.Add(ParallelizeTask)
        Return True

    End Function

    ''' <summary>
    ''' 通常(次処理)ユニットを設定する。
    ''' </summary>
    ''' <param name="UnitList">ユニットのコレクション</param>
    ''' <param name="unitNo">作成するユニットの識別子</param>
    ''' <param name="levelCount">現在の階層番号</param>
    ''' <param name="seniorFolderUnit">階層毎のフォルダユニット管理配列</param>
    ''' <param name="itemCount">アイコンイメージリストのインデックス</param>
    ''' <returns>True：成功，False：失敗</returns>
    ''' <remarks></remarks>
    Private Function SetNormalUnit(ByRef UnitList As List(Of Unit_Base), _
                                   ByVal unitNo As Integer, ByRef levelCount As Integer, _
                                   ByRef seniorFolderUnit As Integer(), ByVal itemCount As Integer) As Boolean

        '--------------------------------------------------------------------
        '通常(次処理)ユニット設定
        '--------------------------------------------------------------------

        Dim NormalUnit As NormalUnit = New NormalUnit(Me)
        ' A normal unit is linked to the line it flows into, and the level is lowered when it is
        ' the last line of a branch.
        Dim nextNo As Integer

        'ユニット識別子を設定
        NormalUnit.UnitNo = unitNo

        ' ユニット項目識別子を設定
        NormalUnit.UnitIdent = GetUnitItemIdent(unitNo)

        'ユニットタイトルを設定
        If unitNo = GetUnitCount() Then
            ' unitNo equal to GetUnitCount() is one past the last real line, and it is built as
            ' the "(END)" terminal.
            NormalUnit.UnitTitle = "(END)"
        Else
            ' For every real line the stored title is shown.
            NormalUnit.UnitTitle = GetUnitTitle(unitNo)
        End If
        'ユニット処理を設定
        NormalUnit.UnitDisabled = GetDisableUnit(unitNo, 0)
        'ユニットジャッジを設定
        If judgeFlg = True Then
            NormalUnit.UnitJudge = GetUnitJudge(unitNo)
        Else
            NormalUnit.UnitJudge = 0
        End If
        'ユニットフォルダ終端Noを設定
        NormalUnit.FolderEndNo = unitNo
        'ユニット実行不可能状態を設定
        NormalUnit.UnitEnable = False
        'ユニットレベル数を設定
        NormalUnit.UnitLevel = levelCount
        'フォルダユニットを取得
        If levelCount <= 10 Then
            ' The enclosing unit is read from the current level without raising it, because a
            ' normal unit opens no scope.
            NormalUnit.SeniorFolderNo = seniorFolderUnit(levelCount)
        Else
            NormalUnit.SeniorFolderNo = seniorFolderUnit(10)
        End If

        ' The terminal gets TYPE_END and no icon; every other unit gets TYPE_NORMAL and the icon
        ' at itemCount.
        If unitNo = GetUnitCount() Then
            NormalUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_END
        Else
            NormalUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_NORMAL
            ' アイコンイメージを設定
            NormalUnit.IconImage = tvwItemList.ImageList.Images(itemCount)
        End If

        ' 次処理ユニットが分岐ユニットであった場合、
        ' 親(開始ブロック)、兄弟ノードであるなら
        ' 次ユニットを子ユニットとして登録する

        nextNo = unitNo + 1
        ' The next line being a task means this unit ends its branch. At level 0 no block is open,
        ' so the branch handling is skipped.
        If IsBlockTask(nextNo) And NormalUnit.UnitLevel <> 0 Then
            Dim LevelCheck As Integer
            ' The skip starts at the next task with depth equal to the current level and stops
            ' only on a block end at that same depth.
            LevelCheck = levelCount
            ' ブロック次処理がブロック終端に来るまでは，ブロック開始または
            ' ブロックテスクが存在してはいけない
            While Not (IsBlockUnitEnd(nextNo) And LevelCheck = levelCount)
                If IsBlockUnit(nextNo) Or IsBlockStart(nextNo) Then
                    ' Nested blocks inside later branches raise the depth, so their ends do not
                    ' stop the skip early.
                    LevelCheck = LevelCheck + 1
                ElseIf IsBlockUnitEnd(nextNo) Or IsBlockEnd(nextNo) Then
                    LevelCheck = LevelCheck - 1
                End If

                ' 次のユニットへ
                nextNo += 1
                ' Running past the unit count without finding the end is reported as FlowError15.
                If nextNo > GetUnitCount() Then
                    DisableFormControl()
                    'メッセージを設定して表示
                    Dim title As String = GetText("ErrorTitle")
                    Dim msg As String = unitNo.ToString() & "." & GetUnitTitle(unitNo)
                    Dim msgString As String = GetText("MessageFormClose") & _
                                                vbCrLf & GetText("FlowError15") & _
                                                vbCrLf & msg
                    Call FZ_SharedClass.ShowMsg(title, msgString, FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.BUTTON_OK, False)
                    'フォームを閉じる
                    Me.Close()
                    Return False
                End If
            End While

            ' ユニットがEnd以外の場合か，終端ユニットを表示するか，
            ' 最後のユニットでない場合は次処理ユニットを記憶
            If (NormalUnit.UnitIdent <> "End" Or NormalUnit.UnitDisabled = 1) And Not (NormalUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_END) Then
                ' The last line of a branch links to the end of the enclosing block, not to the
                ' next branch. An enabled "End" line, or the terminal, gets no link.
                NormalUnit.AddNextUnitNo(nextNo)
            End If

            ' Before an "IfElse", IsIfElseScope decides whether this branch closes a level; any
            ' other task always closes one.
            If GetUnitItemIdent(unitNo + 1) = "IfElse" Then
                If IsIfElseScope(UnitList, unitNo, NormalUnit.UnitLevel - 1) Then
                    levelCount = levelCount - 1
                End If
            Else
                ' Leaving the branch lowers the level by one for the next unit built.
                levelCount = levelCount - 1
            End If

        ElseIf IsBlockUnitEnd(nextNo) Then
            'ユニット数が足りないときにエラーが発生するため、IF条件を追加
            If NormalUnit.UnitNo <= GetUnitCount() - 1 Then
                ' ユニットがEnd以外の場合か，終端ユニットを表示するか，
                ' 最後のユニットでない場合は次処理ユニットを記憶
                If (NormalUnit.UnitIdent <> "End" Or NormalUnit.UnitDisabled = 1) And Not (NormalUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_END) Then
                    ' The link target is the block end on the next line. The guard keeps the
                    ' terminal pseudo-unit from linking past the last number.
                    NormalUnit.AddNextUnitNo(NormalUnit.UnitNo + 1)
                End If
            End If

            ' Before an "IfEnd" the level drops only when IsIfElseScope confirms the scope; other
            ' block ends always drop it.
            If GetUnitItemIdent(unitNo + 1) = "IfEnd" Then
                If IsIfElseScope(UnitList, unitNo, NormalUnit.UnitLevel - 1) Then
                    levelCount = levelCount - 1
                End If
            Else
                levelCount = levelCount - 1
            End If
        Else
            'ユニット数が足りないときにエラーが発生するため、IF条件を追加
            If NormalUnit.UnitNo <= GetUnitCount() - 1 Then
                ' ユニットがEnd以外の場合か，終端ユニットを表示するか，
                ' 最後のユニットでない場合は次処理ユニットを記憶
                If (NormalUnit.UnitIdent <> "End" Or NormalUnit.UnitDisabled = 1) And Not (NormalUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_END) Then
                    ' In the ordinary case, a unit is linked to the following line unless it is an
                    ' enabled "End" or the terminal itself.
                    NormalUnit.AddNextUnitNo(NormalUnit.UnitNo + 1)
                End If
            End If
        End If

        ' 終端ユニットであれば分岐数は0
        If NormalUnit.UnitIdent = "End" And NormalUnit.UnitDisabled = 0 Or NormalUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_END Then
            ' And binds tighter than Or here, so the count is 0 for an enabled "End" line or for
            ' the terminal, and 1 otherwise.
            NormalUnit.BranchCount = 0
        Else
            NormalUnit.BranchCount = 1
        End If

        ' ユニットリージョンを更新
        NormalUnit.UpdateUnitRegion()

        ' The unit is appended at the end, keeping the list index equal to its number.
        UnitList.Add(NormalUnit)
        Return True

    End Function

    ''' <summary>
    ''' フォルダエンドユニットを設定する。
    ''' </summary>
    ''' <param name="UnitList">ユニットのコレクション</param>
    ''' <param name="unitNo">作成するユニット〔終端〕ブロックの識別子</param>
    ''' <param name="levelCount">現在の階層番号</param>
    ''' <param name="seniorFolderUnit">階層毎のフォルダユニット管理配列</param>
    ''' <param name="itemCount">アイコンイメージリストのインデックス</param>
    ''' <returns>True：成功，False：失敗</returns>
    ''' <remarks></remarks>
    Private Function SetFolderEndUnit(ByRef UnitList As List(Of Unit_Base), _
                                      ByVal unitNo As Integer, ByRef levelCount As Integer, _
                                      ByRef seniorFolderUnit As Integer(), ByVal itemCount As Integer) As Boolean

        '--------------------------------------------------------------------
        'フォルダエンドユニット設定
        '--------------------------------------------------------------------

        Dim FolderEndUnitData As NormalUnit = New NormalUnit(Me)
        ' A folder end closes its folder and may also close the branch it sits in, depending on
        ' what follows it.
        Dim nextNo As Integer

        ' ユニット識別子を設定
        FolderEndUnitData.UnitNo = unitNo

        ' ユニット項目識別子を設定
        FolderEndUnitData.UnitIdent = GetUnitItemIdent(unitNo)

        ' ユニットタイトルを設定
        FolderEndUnitData.UnitTitle = GetUnitTitle(unitNo)

        ' ユニット処理を設定
        FolderEndUnitData.UnitDisabled = GetDisableUnit(unitNo, 0)

        ' ユニットジャッジを設定
        If judgeFlg = True Then
            FolderEndUnitData.UnitJudge = GetUnitJudge(unitNo)
        Else
            FolderEndUnitData.UnitJudge = 0
        End If

        ' ユニットフォルダ終端No設定
        FolderEndUnitData.FolderEndNo = unitNo

        ' ユニット実行不可能状態設定
        FolderEndUnitData.UnitEnable = False

        ' ユニットレベル数設定
        FolderEndUnitData.UnitLevel = levelCount

        ' フォルダユニットを取得
        If levelCount <= 10 Then
            ' The parent is read at the folder's inner level before that level is lowered.
            FolderEndUnitData.SeniorFolderNo = seniorFolderUnit(levelCount)
        Else
            FolderEndUnitData.SeniorFolderNo = seniorFolderUnit(10)
        End If

        ' レベル数をカウントダウン
        levelCount = levelCount - 1

        ' ユニットタイプを設定
        FolderEndUnitData.UnitType = Unit_Base.UNIT_TYPE.TYPE_FOLDER_ED

        ' 次処理ユニットの取得を、条件に応じて判定

        ' 次処理ユニットの取得はシンプルに
        nextNo = unitNo + 1         ' 次のフォルダユニットは必ず次行にある

        ' 次行のユニットがブロックユニット終了であった場合
        ' 兄弟ノードの判定処理
        If IsBlockUnitEnd(nextNo) Then
            ' 次行のユニットが単独エンド文の場合
            If GetUnitItemIdent(nextNo) = "IfEnd" Then
                ' For an "IfEnd" next, the extra level drop happens if either the level one below
                ' or the level two below is an If/else scope. Otherwise the level stays after
                ' leaving the folder.
                If IsIfElseScope(UnitList, unitNo, FolderEndUnitData.UnitLevel - 1) Then
                    levelCount = levelCount - 1
                ElseIf IsIfElseScope(UnitList, unitNo, FolderEndUnitData.UnitLevel - 2) Then
                    ' Checking two levels below covers an If/else scope one step further out.
                    levelCount = levelCount - 1
                End If
            Else
                ' Any other block end closes a branch too, so a folder end at level 2 before a
                ' parallel end leaves levelCount at 0.
                levelCount = levelCount - 1
            End If
        ElseIf IsBlockTask(nextNo) Then
            'タスクについても同様の処理を行う
            If GetUnitItemIdent(nextNo) = "IfElse" Then
                If IsIfElseScope(UnitList, unitNo, FolderEndUnitData.UnitLevel - 2) Then
                    ' Before an "IfElse", only the scope two levels below is checked.
                    levelCount = levelCount - 1
                End If
            Else
                ' Before any other task line, this was the last unit of its branch, so one more
                ' level is closed.
                levelCount = levelCount - 1
            End If
        End If

        ' 次処理ユニットを設定
        ' 終端判定ユニットかどうか
        If (FolderEndUnitData.UnitIdent <> "End" Or FolderEndUnitData.UnitDisabled = 1) And Not (FolderEndUnitData.UnitType = Unit_Base.UNIT_TYPE.TYPE_END) Then
            ' UnitType here is TYPE_FOLDER_ED, so only the ident and disabled test decides whether
            ' the next line is linked.
            FolderEndUnitData.AddNextUnitNo(nextNo)
        End If

        ' 分岐数を更新
        FolderEndUnitData.BranchCount = 1

        ' ユニットリージョンを更新
        FolderEndUnitData.UpdateUnitRegion()

        ' The folder end always gets BranchCount 1, even when no link was added.
        UnitList.Add(FolderEndUnitData)
        Return True

    End Function

    ''' <summary>
    ''' 並列終端ユニットを設定する。
    ''' </summary>
    ''' <param name="UnitList">ユニットのコレクション</param>
    ''' <param name="unitNo">作成するユニット終端ブロックの識別子</param>
    ''' <param name="levelCount">現在の階層番号</param>
    ''' <param name="seniorFolderUnit">階層毎のフォルダユニット管理配列</param>
    ''' <param name="itemCount">アイコンイメージリストのインデックス</param>
    ''' <returns>True：成功，False：失敗</returns>
    ''' <remarks></remarks>
    Private Function SetParallelizeEndUnit(ByRef UnitList As List(Of Unit_Base), _
                                           ByVal unitNo As Integer, ByRef levelCount As Integer, _
                                           ByRef seniorFolderUnit As Integer(), ByVal itemCount As Integer) As Boolean

        '--------------------------------------------------------------------
        '並列終端ユニットを設定
        '--------------------------------------------------------------------

        Dim ParallelizeEndUnitData As NormalUnit = New NormalUnit(Me)
        ' A parallel end follows the same level and link rules as a folder end, but it is typed
        ' TYPE_PARALLELIZE_ED.
        Dim nextNo As Integer

        ' ユニット識別子を設定
        ParallelizeEndUnitData.UnitNo = unitNo

        ' ユニット項目識別子を設定
        ParallelizeEndUnitData.UnitIdent = GetUnitItemIdent(unitNo)

        ' ユニットタイトルを設定
        ParallelizeEndUnitData.UnitTitle = GetUnitTitle(unitNo)

        ' ユニット処理を設定
        ParallelizeEndUnitData.UnitDisabled = GetDisableUnit(unitNo, 0)

        ' ユニットジャッジを設定
        If judgeFlg = True Then
            ParallelizeEndUnitData.UnitJudge = GetUnitJudge(unitNo)
        Else
            ParallelizeEndUnitData.UnitJudge = 0
        End If

        ' ユニットフォルダ終端No設定
        ParallelizeEndUnitData.FolderEndNo = unitNo

        ' ユニット実行不可能状態設定
        ParallelizeEndUnitData.UnitEnable = False

        ' ユニットレベル数設定
        ParallelizeEndUnitData.UnitLevel = levelCount

        ' フォルダユニットを取得
        If levelCount <= 10 Then
            ' The parent is read at the block's inner level before the level is lowered.
            ParallelizeEndUnitData.SeniorFolderNo = seniorFolderUnit(levelCount)
        Else
            ParallelizeEndUnitData.SeniorFolderNo = seniorFolderUnit(10)
        End If

        ' レベル数をカウントダウン
        levelCount = levelCount - 1

        'ユニットタイプを設定
        ParallelizeEndUnitData.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZE_ED

        '次処理ユニットの取得を、条件に応じて判定

        '次処理ユニットの取得はシンプルに
        nextNo = unitNo + 1

        '次行のユニットがブロックユニット終了であった場合
        '兄弟ノードの判定処理
        If IsBlockUnitEnd(nextNo) Then
            ' 次行のユニットが単独エンド文の場合
            If GetUnitItemIdent(nextNo) = "IfEnd" Then
                If IsIfElseScope(UnitList, unitNo, ParallelizeEndUnitData.UnitLevel - 1) Then
                    ' The level drops again only if the level one below or two below is an If/else
                    ' scope.
                    levelCount = levelCount - 1
                ElseIf IsIfElseScope(UnitList, unitNo, ParallelizeEndUnitData.UnitLevel - 2) Then
                    levelCount = levelCount - 1
                End If
            Else
                ' Any other block end right after this one closes the enclosing branch as well.
                levelCount = levelCount - 1
            End If
        ElseIf IsBlockTask(nextNo) Then
            'タスクについても同様の処理を行う
            If GetUnitItemIdent(nextNo) = "IfElse" Then
                If IsIfElseScope(UnitList, unitNo, ParallelizeEndUnitData.UnitLevel - 2) Then
                    ' Before an "IfElse", only the scope two levels below decides the extra drop.
                    levelCount = levelCount - 1
                End If
            Else
                ' Before any other task line, this end finished its branch, so the level drops
                ' once more.
                levelCount = levelCount - 1
            End If
        End If

        ' 次処理ユニットを設定
        ' 終端判定ユニットかどうか
        If (ParallelizeEndUnitData.UnitIdent <> "End" Or ParallelizeEndUnitData.UnitDisabled = 1) And Not (ParallelizeEndUnitData.UnitType = Unit_Base.UNIT_TYPE.TYPE_END) Then
            ' With type TYPE_PARALLELIZE_ED, only an enabled "End" ident prevents the link to the
            ' next line.
            ParallelizeEndUnitData.AddNextUnitNo(nextNo)
        End If

        ' 分岐数は1
        ParallelizeEndUnitData.BranchCount = 1

        ' ユニットリージョンを更新
        ParallelizeEndUnitData.UpdateUnitRegion()

        ' The unit is appended in number order so that later index lookups still match.
        UnitList.Add(ParallelizeEndUnitData)
        Return True

    End Function


    ''' <summary>
    ''' 各ユニットのデータを設定する。
    ''' </summary>
    ''' <param name="UnitList">ユニットのコレクション</param>
    ''' <remarks></remarks>
    Private Sub SetUnitList(ByRef UnitList As List(Of Unit_Base))

        '--------------------------------------------------------------------
        '各ユニットのデータを設定
        '--------------------------------------------------------------------

        Dim UnitData As Unit_Base                          ' ブロック開始ユニット参照用
        ' The unit list is walked once, and each block start is matched with its end unit.
        Dim startUnitNo As Integer                  ' ブロック開始ユニット識別子
        Dim endUnitNo As Integer						' ブロック終了ユニット識別子
        Dim cutAreaFlg As Integer   	' エリア切り取りフラグ 0:有効 1:無効
        cutAreaFlg = 0

        ' ブロックデータ設定
        For Loop1 As Integer = 0 To GetUnitCount()
            ' The loop covers 0 to GetUnitCount() inclusive, so every unit including the terminal
            ' must already be in UnitList.
            If IsBlockStart(Loop1) Then
                ' ブロックデータ設定
                UnitData = UnitList(Loop1)
                startUnitNo = Loop1
                ' 次処理ブロック数(重なりブロック)カウント
                endUnitNo = Loop1 + 1
                ' endUnitNo is changed only by SetFolderList inside this loop, so the loop ends
                ' only if that call moves it forward to the "FolderEnd" or block end line.
                While GetUnitItemIdent(endUnitNo) <> "FolderEnd" And Not IsBlockEnd(endUnitNo)
                    SetFolderList(UnitList, startUnitNo, endUnitNo)
                End While

                ' 配下ユニットにNo，EndFolderNo設定
                UnitData.FolderEndNo = endUnitNo
                ' The end unit joins the start's member list, and FolderEndNo records where the
                ' folder closes.
                UnitData.AddUnitList(UnitList.Item(endUnitNo))

                ' The loop jumps to the end line, and Next moves past it, so lines inside this
                ' block are not visited again by this loop.
                Loop1 = endUnitNo
            ElseIf IsBlockUnit(Loop1) And GetUnitItemIdent(Loop1) <> "If" Then
                ' ブロックデータ設定
                UnitData = UnitList(Loop1)
                ' An "If" also satisfies IsBlockUnit, which is why it is excluded here and handled
                ' by the last branch.
                startUnitNo = Loop1
                ' 次処理ブロック数(重なりブロック)カウント
                endUnitNo = Loop1 + 1
                ' SetParallelizeList is expected to move endUnitNo forward until the block unit
                ' end; nothing else in this loop changes it.
                While Not IsBlockUnitEnd(endUnitNo) And cutAreaFlg = 0
                    SetParallelizeList(UnitList, startUnitNo, endUnitNo)
                End While

                ' 配下ユニットにNo，EndFolderNo設定
                UnitData.FolderEndNo = endUnitNo
                UnitData.AddUnitList(UnitList.Item(endUnitNo))

                ' Scanning resumes after the block end.
                Loop1 = endUnitNo
            ElseIf GetUnitItemIdent(Loop1) = "If" Then
                ' ブロックデータ設定
                UnitData = UnitList(Loop1)
                startUnitNo = Loop1
                ' 次処理ブロック数(重なりブロック)カウント
                endUnitNo = Loop1 + 1
                ' An If block is collected until its "IfEnd" line rather than any block end, so
                ' "IfElse" lines stay inside it.
                While GetUnitItemIdent(endUnitNo) <> "IfEnd" And cutAreaFlg = 0
                    SetIfList(UnitList, startUnitNo, endUnitNo)
                End While

                ' 配下ユニットにNo，EndFolderNo設定
                UnitData.FolderEndNo = endUnitNo
                ' The If records its "IfEnd" as its folder end and as a member.
                UnitData.AddUnitList(UnitList.Item(endUnitNo))

                ' Scanning resumes after the "IfEnd".
                Loop1 = endUnitNo
            End If
        Next

    End Sub

    ''' <summary>
    ''' 各ユニットの実行可能処理を設定する。
    ''' </summary>
    ''' <param name="UnitList">ユニットのコレクション</param>
    ''' <remarks></remarks>
    Private Sub SetUnitEnable(ByRef UnitList As List(Of Unit_Base))

        '--------------------------------------------------------------------
        '各ユニットの実行可能処理を設定
        '--------------------------------------------------------------------

        Dim unitEnableFlg As Boolean ' ユニット実行可能フラグ(トリガ用)

        'ユニット 実行可能判定
        Dim unit As Unit_Base = UnitList.Item(0)
        ' Unit 0 is always runnable. SetNextEnableUnit is passed that unit to mark what follows
        ' from it, so UnitList must not be empty.
        unit.UnitEnable = True
        SetNextEnableUnit(UnitList, unit)

        ' 各々のユニットに関して以下の処理を行う(ユニットは必ずしも枝分かれしてない)
        For i As Integer = 0 To GetUnitCount() - 1
            ' 初期化
            unitEnableFlg = False

            ' ユニット判定
            unit = UnitList.Item(i)
            ' Only folder, parallel start and parallel task units are recomputed; other units keep
            ' the value set above.
            If unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZETASK _
            OrElse unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_FOLDER _
            OrElse unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZE Then
                ' 配下すべてに実行可能処理が組み込まれているか判定する
                If unit.UnitList.Count > 0 Then
                    ' 配下に１つでも実行可能無処理ユニットが含まれていなければ
                    ' 実行自体がないことを表す
                    For u As Integer = 0 To unit.UnitList.Count - 1
                        ' The scan stops at the first runnable member.
                        Dim subUnit As Unit_Base = unit.UnitList.Item(u)
                        ' 実行可能ユニットが含まれている場合
                        If subUnit.UnitEnable = True Then
                            unitEnableFlg = True
                            Exit For
                        End If
                    Next
                    ' A container is runnable exactly when at least one of its members is.
                    ' Example: members with UnitEnable False, True give True, while all-False
                    ' gives False even if the container was marked True earlier.
                    unit.UnitEnable = unitEnableFlg
                End If
            End If
        Next

    End Sub

End Class
