' Shows a list of output strings and keeps two previews of their combined result in step: a text
' view, and a hex view with an address column. On load the list is filled from up to 1024 numbered
' output and title entries, a blank row is appended, and the preview scroll bars are reset to the
' top. When the list view reports preview data, its comma-separated offset pairs are parsed into
' OutputDataOffsetInfo entries, and selecting a row later uses them to highlight the matching span
' in both previews. Separate vertical scroll bars mirror the text boxes' native scroll state.
' m_blnDoSyncScrollBar and the stored previous positions let code move a bar without the
' ValueChanged handlers scrolling the text a second time. Native SendMessage goes to coredll.dll
' on Windows CE and to user32.dll otherwise.
Option Explicit On

Imports ProcItemForm
Imports FZ_FormBase
Imports FZ_CustomControl
Imports OutputDataSupport
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions

''' <summary>
''' 標準フォーム
''' </summary>
''' <remarks></remarks>
Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    ''' Preview領域のスクロールバーを操作する契機
    ''' </summary>
    ''' <remarks></remarks>
    Private Enum SyncPreviewScrollBarTriggers
        ''' <summary>
        ''' OutputDataセット時
        ''' </summary>
        ''' <remarks></remarks>
        OutputDataSeted
        ''' <summary>
        ''' サイズ変更時
        ''' </summary>
        ''' <remarks></remarks>
        PreviewResized
        ''' <summary>
        ''' OutputSelect選択時
        ''' </summary>
        ''' <remarks></remarks>
        OutputDataSelected
    End Enum

    ''' <summary>
    ''' スクロールバーの操作種別
    ''' </summary>
    ''' <remarks></remarks>
    Private Enum ScrollParams As UInteger
        ''' <summary>
        ''' These values match the Win32 scroll-bar request codes for moving one line or one page.
        ''' </summary>
        SB_LINEUP = 0
        SB_LINEDOWN = 1
        SB_PAGEUP = 2
        SB_PAGEDOWN = 3
    End Enum

    ''' <summary>
    ''' WindowsCEへのメッセージ送信
    ''' </summary>
    ''' <param name="hWnd">メッセージ送信対象のWindowハンドル</param>
    ''' <param name="wMsg">メッセージ番号</param>
    ''' <param name="wParam">メッセージに付随する情報１</param>
    ''' <param name="lParam">メッセージに付随する情報２</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DllImport("coredll.dll", EntryPoint:="SendMessage", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Public Shared Function SendMessage_CE(ByVal hWnd As IntPtr, ByVal wMsg As Int32, ByVal wParam As Int32, ByVal lParam As Int32) As Int32
    End Function

    ''' <summary>
    ''' WindowsXpへのメッセージ送信
    ''' </summary>
    ''' <param name="hWnd">メッセージ送信対象のWindowハンドル</param>
    ''' <param name="wMsg">メッセージ番号</param>
    ''' <param name="wParam">メッセージに付随する情報１</param>
    ''' <param name="lParam">メッセージに付随する情報２</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DllImport("user32.dll", EntryPoint:="SendMessage", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Private Shared Function SendMessage_XP(ByVal hWnd As IntPtr, ByVal wMsg As Int32, ByVal wParam As Int32, ByVal lParam As Int32) As Int32
    End Function
    ''' <summary>
    ''' OS判別によるWindowsCE/WindowsXP双方へのメッセージ送信
    ''' </summary>
    ''' <param name="hWnd">メッセージ送信対象のWindowハンドル</param>
    ''' <param name="wMsg">メッセージ番号</param>
    ''' <param name="wParam">メッセージに付随する情報１</param>
    ''' <param name="lParam">メッセージに付随する情報２</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function SendMessage(ByVal hWnd As IntPtr, ByVal wMsg As Int32, ByVal wParam As Int32, ByVal lParam As Int32) As Int32
        'OS判別
        If (System.Environment.OSVersion.Platform = System.PlatformID.WinCE) Then
            'WindowsCE用
            Return SendMessage_CE(hWnd, wMsg, wParam, lParam)
        Else
            'WindowsXP用
            Return SendMessage_XP(hWnd, wMsg, wParam, lParam)
        End If
    End Function

    ''' <summary>
    ''' フォームロード時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub NormalForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyClass.Load
        'コントロール初期化処理
        InitControl()

        'フォームのサイズ変更
        Dim formWidth As Integer = Me.Width
        ' InitControl must run first, because it creates lstOutputDataList, which SetControlData
        ' below fills.
        Dim formHeight As Integer = Me.Height

        Dim wscreen As Integer = Screen.PrimaryScreen.WorkingArea.Width
        Dim hscreen As Integer = Screen.PrimaryScreen.WorkingArea.Height

        ' Each dimension is clamped to the primary screen's working area on its own, so the form
        ' never opens larger than the usable screen. For example, a 1040x768 form on an 800x480
        ' working area becomes 800x480, and a 600x400 form stays 600x400.
        Me.Size = New Drawing.Size(Math.Min(formWidth, wscreen), Math.Min(formHeight, hscreen))

        'コントロールデータのセット
        SetControlData()
    End Sub

    ''' <summary>
    ''' 本体のOutputDataを画面に反映する
    ''' </summary>
    ''' <returns>0:正常終了</returns>
    ''' <remarks></remarks>
    Public Overrides Function UpdateTargetData() As Integer
        ' errCode is never assigned here, so the method returns the Integer default of 0.
        Dim errCode As Integer
        Dim outputDataList As List(Of OutputData)
        ' Unlike SetControlData, this refresh does not pass the returned numbers to
        ' DeleteOutputData. It only redisplays the list.
        Dim deleteOutputNos As Integer() = Nothing


        ' The False argument to DispOutputDataList is the one difference from the first fill in
        ' SetControlData, which passes True.
        outputDataList = GetOutputDataList(deleteOutputNos)

        '取得できたら画面に反映する
        lstOutputDataList.DispOutputDataList(outputDataList, False)
        'Blankデータを追加
        lstOutputDataList.AddBlankData(OutputStringData.CreateBlankOutputData(-1))

        'プレビュースクロールバーの同期
        SyncPreviewStringScrollBar(SyncPreviewScrollBarTriggers.OutputDataSeted)
        ' Both bars go back to the top before the preview is rebuilt. Any stale position from the
        ' previous text is then cleared before new text arrives.
        SyncPreviewBinaryScrollBar(SyncPreviewScrollBarTriggers.OutputDataSeted)

        'プレビューの作成
        lstOutputDataList.CreatePreviewData()

        Return errCode

    End Function

    ''' <summary>
    ''' PreviewStringのスクロールバーが操作されたら、PreviewStringのテキストを追従する
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub vsbPreviewString_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vsbPreviewString.ValueChanged
        ' The flag is False while the Sync methods set Value themselves, so this handler does
        ' nothing then. It also stays False, by Boolean default, until a Sync call reaches one of
        ' its trigger cases.
        If (m_blnDoSyncScrollBar = False) Then
            Exit Sub
        End If
        Dim moveCount As Integer
        Dim scrollBarInfo As SCROLLINFO
        'スクロール情報作成
        scrollBarInfo = GetPreviewStringScrollBarInfo()
        scrollBarInfo.nPos = vsbPreviewString.Value
        ' The text box is scrolled by the difference from the last known position, not to an
        ' absolute line. For example, a previous position of 3 and a new Value of 7 scroll the
        ' text 4 lines down, and 7 back to 2 scrolls it 5 lines up.
        moveCount = vsbPreviewString.Value - m_intPreviousPreviewStringScrollPos

        'PreviewStringのテキストにも反映する
        SendMessage(txtPreviewString.Handle, EM_LINESCROLL, 0, moveCount)
        ' Storing the new position is what makes the next delta correct. Without it, every later
        ' move would be measured from an old position and the text would drift away from the bar.
        m_intPreviousPreviewStringScrollPos = vsbPreviewString.Value
    End Sub

    ''' <summary>
    ''' PreviewBinaryのスクロールバーが操作されたら、PreviewBinaryのテキストを追従する
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub vsbPreviewBinary_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vsbPreviewBinary.ValueChanged
        ' Same guard as in the string handler: programmatic Value changes made with the flag off
        ' scroll nothing.
        If (m_blnDoSyncScrollBar = False) Then
            Exit Sub
        End If
        Dim moveCount As Integer
        Dim scrollBarInfo As SCROLLINFO

        'スクロール情報作成
        scrollBarInfo = GetPreviewBinaryScrollBarInfo()
        scrollBarInfo.nPos = vsbPreviewBinary.Value
        ' The change is a relative line delta, computed the same way as for the string preview.
        moveCount = vsbPreviewBinary.Value - m_intPreviousPreviewBinaryScrollPos

        'PreviewBinaryのテキストにも反映する
        SendMessage(txtPreviewData.Handle, EM_LINESCROLL, 0, moveCount)
        ' The address column is scrolled by the same delta as the hex data, so each address stays
        ' beside its 16-byte row.
        SendMessage(txtPreviewAddress.Handle, EM_LINESCROLL, 0, moveCount)
        m_intPreviousPreviewBinaryScrollPos = vsbPreviewBinary.Value

    End Sub

    ''' <summary>
    ''' プレビュー領域のリサイズ処理
    ''' </summary>
    ''' <param name="sender">呼び出し元のコントロール</param>
    ''' <param name="e">イベント</param>
    ''' <remarks></remarks>
    Private Sub pnlPreview_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles splContainerNormal.Resize
        ' PreviewResized matches neither Select Case branch in the Sync methods, so only the
        ' enabled state, Maximum and LargeChange are recalculated and the current Value is kept.
        SyncPreviewStringScrollBar(SyncPreviewScrollBarTriggers.PreviewResized)
        SyncPreviewBinaryScrollBar(SyncPreviewScrollBarTriggers.PreviewResized)
    End Sub

    ''' <summary>
    ''' OutputData追加時
    ''' </summary>
    ''' <param name="sender">呼び出し元</param>
    ''' <param name="e">引数</param>
    ''' <remarks></remarks>
    Private Sub lstOutputDataList_OutputDataAdd(ByVal sender As OutputDataListView, ByVal e As OutputDataListView.OutputDataChangeEventArgs) Handles lstOutputDataList.OutputDataAdd
        '追加データ
        Dim blankData As OutputStringData

        '空のOutputData作成
        blankData = OutputStringData.CreateBlankOutputData(e.TargetRowIndex)

        'OutputData作成
        Using editForm As New OutputDataEditForm(e.InsertIndex)
            editForm.ParentProcItemForm = Me
            editForm.OutputData = blankData
            ' The dialog receives the list view's DataTypeMessageMap, so it uses the same
            ' data-type wording as the list.
            editForm.DataTypeMessageMap = sender.DataTypeMessageMap
            'ダイアログ表示
            If (editForm.ShowDialog() <> Windows.Forms.DialogResult.OK) Then
                'OK以外はなにもしない
                Exit Sub
            End If

            'Blankデータは削除する
            sender.DeleteBlankData()

            'OutputData追加
            sender.AddOutputData(e.TargetRowIndex, editForm.OutputData)

            'Blankデータを追加
            sender.AddBlankData(Nothing)
        End Using
    End Sub


    ''' <summary>
    ''' OutputData編集時
    ''' </summary>
    ''' <param name="sender">呼び出し元</param>
    ''' <param name="e">引数</param>
    ''' <remarks></remarks>
    Private Sub lstOutputDataList_OutputDataEdit(ByVal sender As OutputDataListView, ByVal e As OutputDataListView.OutputDataChangeEventArgs) Handles lstOutputDataList.OutputDataEdit
        '編集ダイアログ作成
        Using editForm As New OutputDataEditForm(e.InsertIndex)
            '呼び出し元の設定
            editForm.ParentProcItemForm = Me
            'OutputDataの設定
            editForm.OutputData = e.TargetOutputData
            ' The edit dialog works on e.TargetOutputData itself, and the list is only updated
            ' through UpdateOutputData when the dialog returns OK.
            editForm.DataTypeMessageMap = sender.DataTypeMessageMap
            'ダイアログ表示
            If (editForm.ShowDialog() <> Windows.Forms.DialogResult.OK) Then
                'OK以外はなにもしない
                Exit Sub
            End If

            'OutputData更新
            sender.UpdateOutputData(e.TargetRowIndex, editForm.OutputData)
        End Using
    End Sub


    ''' <summary>
    ''' OutputData更新時
    ''' </summary>
    ''' <param name="sender">呼び出し元</param>
    ''' <param name="e">引数</param>
    ''' <remarks></remarks>
    Private Sub lstOutputDataList_OutputDataUpdate(ByVal sender As OutputDataListView, ByVal e As OutputDataListView.OutputDataChangeEventArgs) Handles lstOutputDataList.OutputDataUpdate
        '本体のOutputDataを画面に反映する
        Me.UpdateTargetData()
    End Sub
    ''' <summary>
    ''' プレビューデータ更新時
    ''' </summary>
    ''' <param name="sender">呼び出し元</param>
    ''' <param name="e">引数</param>
    ''' <remarks></remarks>
    Private Sub lstOutputDataList_PreviewDataUpdate(ByVal sender As OutputDataListView, ByVal e As OutputDataListView.PreviewDataUpdateEventArgs) Handles lstOutputDataList.PreviewDataUpdate
        'データオフセット情報作成
        CreateOutputDataOffsetInfo(e.OutputStringOffset, e.OutputDataOffset)
        'PreviewStringの設定
        ShowPreviewString(e.OutputString)
        'PreviewBinaryの設定
        ShowPreviewBinary(e.OutputData)
    End Sub

    ''' <summary>
    ''' OutputDataSelect選択時
    ''' </summary>
    ''' <param name="sender">呼び出し元</param>
    ''' <param name="e">引数</param>
    ''' <remarks></remarks>
    Private Sub lstOutputDataList_SelectedIndexChanged(ByVal sender As OutputDataListView, ByVal e As OutputDataListView.SelectedIndexChangedEventArgs) Handles lstOutputDataList.SelectedIndexChanged
        ' The same row index is used as a position in m_clsOutputDataOffsetInfoList for both
        ' previews, so row N highlights the Nth parsed offset pair in each view.
        SelectPreviewString(e.TargetRowIndex, e.TargetOutputData)
        SelectPreviewBinary(e.TargetRowIndex, e.TargetOutputData)
    End Sub

    ''' <summary>
    ''' Output選択ボタンクリック
    ''' </summary>
    ''' <param name="sender">呼び出し元</param>
    ''' <param name="e">引数</param>
    ''' <remarks></remarks>
    Private Sub btnOutputSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOutputSelect.Click
        'OutputSelectFormの表示
        Using selectForm As New OutputSelectForm

            selectForm.ParentProcItemForm = Me
            Dim result As DialogResult = selectForm.ShowDialog()
            ' Only an OK result rebuilds the preview. Cancelling leaves the current preview text
            ' untouched.
            If (result <> Windows.Forms.DialogResult.OK) Then
                Exit Sub
            End If

            'プレビューの作成
            lstOutputDataList.CreatePreviewData()
        End Using
    End Sub


#Region "メソッド"
    ''' <summary>
    ''' フォームに配置されているコントロール初期化処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitControl()
        'OutputDataListを作成する
        lstOutputDataList = New OutputDataListView
        ' The list view is created in code rather than by the designer. It is placed in the split
        ' container's first panel and anchored on all four sides, so it stretches with the panel.
        splContainerNormal.Panel1.Controls.Add(lstOutputDataList)
        lstOutputDataList.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Top
        lstOutputDataList.Location = New System.Drawing.Point(10, 2)
        lstOutputDataList.Name = "lstOutputDataList"
        lstOutputDataList.Size = New System.Drawing.Size(1004, 398)
        lstOutputDataList.TabIndex = 0
        ' OutputDataType is set before InitControl(Me), so the list view already knows it holds
        ' string outputs when it initialises.
        lstOutputDataList.OutputDataType = OutputDataListView.OutputTypes.OutputString
        lstOutputDataList.InitControl(Me)

        txtPreviewString.Text = ""

        '各文言の設定
        SetMessage()

    End Sub

    ''' <summary>
    ''' フォーム上のコントロールにデータをセットする
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetControlData()
        Dim outputDataList As List(Of OutputData)
        Dim deleteOutputNos As Integer() = Nothing
        ' The deleteOutputNos array filled here by reference is used below to remove rows that
        ' GetOutputDataList did not collect.
        outputDataList = GetOutputDataList(deleteOutputNos)

        '取得できたら画面に反映する
        lstOutputDataList.DispOutputDataList(outputDataList, True)
        'Blankデータを追加
        lstOutputDataList.AddBlankData(OutputStringData.CreateBlankOutputData(-1))
        'ListViewItemで表現できないOutputDataを削除する
        lstOutputDataList.DeleteOutputData(deleteOutputNos)

        'プレビュースクロールバーの同期
        SyncPreviewStringScrollBar(SyncPreviewScrollBarTriggers.OutputDataSeted)
        ' Both scroll bars are reset to the top before CreatePreviewData runs, just as in
        ' UpdateTargetData.
        SyncPreviewBinaryScrollBar(SyncPreviewScrollBarTriggers.OutputDataSeted)

        'プレビューの作成
        lstOutputDataList.CreatePreviewData()

    End Sub

    ''' <summary>
    ''' Outputの一覧を取得する
    ''' </summary>
    ''' <param name="deleteOutputNos">削除されるOutputNo</param>
    ''' <returns>取得したOutputDataList</returns>
    ''' <remarks></remarks>
    Private Function GetOutputDataList(ByRef deleteOutputNos As Integer()) As List(Of OutputData)
        '取得したOutputData
        Dim outputDataList As New List(Of OutputData)
        '削除対象OutputNoList
        Dim deleteOutputNoList As New List(Of Integer)
        Dim value As String       '値
        Dim title As String       '名称
        Dim index As Integer = 0    'インデックスカウント用

        ' Resetting the ByRef output first means the caller gets Nothing, not a stale array, when
        ' no slot is empty.
        deleteOutputNos = Nothing

        ' Slots are read in order from 0 to 1023, and keys are padded to four digits: index 7
        ' reads "output0007" and "title0007".
        For index = 0 To 1023
            'output取得
            value = UnitDataS("output" & index.ToString("D4"))
            title = UnitDataS("title" & index.ToString("D4"))

            ' Only the value decides whether a slot counts. A slot with a value but an empty title
            ' is still added, with that empty title.
            If (String.IsNullOrEmpty(value) = False) Then
                'データがセットされているなら追加
                outputDataList.Add(New OutputStringData(index, value, title))
            Else
                'Nullなら削除対象
                For deleteIndex As Integer = index To 1023
                    ' The first empty value ends the scan, and every number from that index to
                    ' 1023 is marked for deletion. For example, if slots 0 to 2 have values and
                    ' slot 3 is empty, three items are returned and numbers 3 to 1023 (1021
                    ' entries) are marked.
                    deleteOutputNoList.Add(deleteIndex)
                Next
                Exit For
            End If
        Next

        ' The array is only created when at least one number was marked, so a full set of 1024
        ' leaves deleteOutputNos as Nothing.
        If (deleteOutputNoList.Count > 0) Then
            deleteOutputNos = deleteOutputNoList.ToArray()
        End If

        Return outputDataList
    End Function

    Private Sub SetMessage()
        ' The button caption comes from GetText with the "SettingOutput" key instead of a fixed
        ' string.
        btnOutputSelect.Text = GetText("SettingOutput")
    End Sub

    ''' <summary>
    ''' PreviewStringのスクロールバーを同期
    ''' </summary>
    ''' <param name="trigger">スクロールバー操作要因</param>
    ''' <param name="moveLineCount">左のデータをスクロールする行数</param>
    ''' <remarks></remarks>
    Private Sub SyncPreviewStringScrollBar(ByVal trigger As SyncPreviewScrollBarTriggers, Optional ByVal moveLineCount As Integer = 0)
        Dim scrollBarInfo As SCROLLINFO

        'スクロール情報の取得
        scrollBarInfo = GetPreviewStringScrollBarInfo()

        ' When the native page size minus one equals nMax, the whole text fits in the box. For
        ' example, nMax 9 with nPage 10 means 10 lines in a 10-line view, so the bar is disabled.
        If (scrollBarInfo.nPage - 1 = scrollBarInfo.nMax) Then
            '全てスクロールバーに表示される件数と同じかすくない場合スクロールバーは使わない
            vsbPreviewString.Enabled = False
            ' Setting Maximum to Minimum collapses the range, and Value is forced to 0. The stored
            ' previous position is also reset, so a later re-enable starts its deltas from zero.
            vsbPreviewString.Maximum = vsbPreviewString.Minimum
            vsbPreviewString.LargeChange = scrollBarInfo.nPage
            vsbPreviewString.Value = 0
            'スクロール変化値
            m_intPreviousPreviewStringScrollPos = 0
            Exit Sub
        Else
            ' When the text is longer than the view, the bar copies the text box's range and page
            ' size, so dragging it covers the same lines the text box can scroll.
            If (vsbPreviewString.Enabled = False) Then
                vsbPreviewString.Enabled = True
            End If

            vsbPreviewString.Maximum = scrollBarInfo.nMax
            vsbPreviewString.LargeChange = scrollBarInfo.nPage
        End If

        '契機別の処理
        Select Case trigger
            ' Loading new text puts the thumb back at the top; resizing keeps its current Value.
            Case SyncPreviewScrollBarTriggers.OutputDataSeted
                '一覧作成時は先頭
                m_blnDoSyncScrollBar = False
                ' The flag is turned off around the Value change so vsbPreviewString_ValueChanged
                ' returns early and does not scroll the text. The stored position is then set to
                ' match, so the next user move gives a correct delta.
                vsbPreviewString.Value = 0
                'スクロール変化値
                m_intPreviousPreviewStringScrollPos = vsbPreviewString.Value
                m_blnDoSyncScrollBar = True
            Case SyncPreviewScrollBarTriggers.OutputDataSelected
                '選択された行が先頭になるようにスクロール
                m_blnDoSyncScrollBar = False
                ' By this point ScrollToCaret has already moved the text, so the bar only takes
                ' the text box's native position nPos and does not scroll the text again.
                vsbPreviewString.Value = scrollBarInfo.nPos
                'スクロール変化値
                m_intPreviousPreviewStringScrollPos = vsbPreviewString.Value
                m_blnDoSyncScrollBar = True
        End Select
    End Sub
    ''' <summary>
    ''' PreviewBinaryのスクロールバーを同期
    ''' </summary>
    ''' <param name="trigger">スクロールバー操作要因</param>
    ''' <param name="moveLineCount">左のデータをスクロールする行数</param>
    ''' <remarks></remarks>
    Private Sub SyncPreviewBinaryScrollBar(ByVal trigger As SyncPreviewScrollBarTriggers, Optional ByVal moveLineCount As Integer = 0)
        Dim scrollBarInfo As SCROLLINFO


        'スクロール情報の取得
        scrollBarInfo = GetPreviewBinaryScrollBarInfo()

        ' Same fit test as for the string preview, applied to the hex data box's scroll
        ' information.
        If (scrollBarInfo.nPage - 1 = scrollBarInfo.nMax) Then
            '全てスクロールバーに表示される件数と同じかすくない場合スクロールバーは使わない
            vsbPreviewBinary.Enabled = False
            vsbPreviewBinary.Maximum = vsbPreviewBinary.Minimum
            vsbPreviewBinary.LargeChange = scrollBarInfo.nPage
            ' Value and the stored previous position are both reset to 0 while the bar is
            ' disabled.
            vsbPreviewBinary.Value = 0
            'スクロール変化値
            m_intPreviousPreviewBinaryScrollPos = 0
            Exit Sub
        Else
            If (vsbPreviewBinary.Enabled = False) Then
                vsbPreviewBinary.Enabled = True
            End If

            ' The bar mirrors the hex data box's range and page size. The address box is never
            ' measured and is kept aligned only through the shared line deltas.
            vsbPreviewBinary.Maximum = scrollBarInfo.nMax
            vsbPreviewBinary.LargeChange = scrollBarInfo.nPage
        End If

        '契機別の処理
        Select Case trigger
            Case SyncPreviewScrollBarTriggers.OutputDataSeted
                '一覧作成時は先頭
                m_blnDoSyncScrollBar = False
                ' The Value change is hidden from the ValueChanged handler, so neither the data
                ' box nor the address box is scrolled here.
                vsbPreviewBinary.Value = 0
                'スクロール変化値
                m_intPreviousPreviewBinaryScrollPos = vsbPreviewBinary.Value
                m_blnDoSyncScrollBar = True
            Case SyncPreviewScrollBarTriggers.OutputDataSelected
                '選択された行が先頭になるようにスクロール
                m_blnDoSyncScrollBar = False
                ' ScrollToCaret scrolled only txtPreviewData. The address box is therefore moved
                ' by the same line count the data box moved, and only when that count is not zero.
                vsbPreviewBinary.Value = scrollBarInfo.nPos
                'スクロール変化値
                m_intPreviousPreviewBinaryScrollPos = vsbPreviewBinary.Value
                'アドレス表示にも反映する
                If moveLineCount <> 0 Then
                    SendMessage(txtPreviewAddress.Handle, EM_LINESCROLL, 0, moveLineCount)
                End If
                m_blnDoSyncScrollBar = True
        End Select
    End Sub

    ''' <summary>
    ''' PreviewStringTextBoxのScrollBar情報を取得する
    ''' </summary>
    ''' <returns>スクロール情報</returns>
    ''' <remarks></remarks>
    Private Function GetPreviewStringScrollBarInfo() As SCROLLINFO
        'スクロール情報のセット
        Dim info As New SCROLLINFO
        ' cbSize is set to the summed sizes of the seven fields, the structure size the native
        ' scroll-info call expects before it fills the structure.
        info.cbSize = CUInt(Len(info.cbSize) + Len(info.fMask) + Len(info.nMin) + Len(info.nMax) + Len(info.nPage) + Len(info.nPos) + Len(info.nTrackPos))
        ' The mask asks for range, page size, position and track position together, because the
        ' Sync methods read nMax, nPage and nPos from one call.
        info.fMask = ScrollMasks.SIF_TRACKPOS Or ScrollMasks.SIF_RANGE Or ScrollMasks.SIF_PAGE Or ScrollMasks.SIF_POS
        txtPreviewString.GetScrollInfo(txtPreviewString.Handle, ScrollBarConstants.SB_VERT, info)
        Return info
    End Function

    ''' <summary>
    ''' PreviewBinaryのScrollBar情報を取得する
    ''' </summary>
    ''' <returns>スクロール情報</returns>
    ''' <remarks></remarks>
    Private Function GetPreviewBinaryScrollBarInfo() As SCROLLINFO
        'スクロール情報のセット
        Dim info As New SCROLLINFO
        info.cbSize = CUInt(Len(info.cbSize) + Len(info.fMask) + Len(info.nMin) + Len(info.nMax) + Len(info.nPage) + Len(info.nPos) + Len(info.nTrackPos))
        info.fMask = ScrollMasks.SIF_TRACKPOS Or ScrollMasks.SIF_RANGE Or ScrollMasks.SIF_PAGE Or ScrollMasks.SIF_POS
        ' The hex data box is measured here, not the address box, and both are scrolled with the
        ' same delta elsewhere.
        txtPreviewData.GetScrollInfo(txtPreviewData.Handle, ScrollBarConstants.SB_VERT, info)
        Return info

    End Function

    ''' <summary>
    ''' PreviewStringとPreviewBinaryでのデータ列位置情報作成
    ''' </summary>
    ''' <param name="stringOffsetData">PreviewStringのデータオフセット情報</param>
    ''' <param name="binaryOffsetData">PreviewBinaryのデータオフセット情報</param>
    ''' <remarks></remarks>
    Private Sub CreateOutputDataOffsetInfo(ByVal stringOffsetData As String, ByVal binaryOffsetData As String)
        Dim stringOffsetDatas As String()
        Dim binaryOffsetDatas As String()
        Dim lineCount As Integer
        Dim stringOffset As String
        Dim stringLength As String
        Dim binaryOffset As String
        Dim binaryLength As String

        'リスト生成
        If (m_clsOutputDataOffsetInfoList Is Nothing) Then
            ' The list is created on first use and then cleared on every call, so it only ever
            ' holds the pairs from the latest preview.
            m_clsOutputDataOffsetInfoList = New List(Of OutputDataOffsetInfo)
        End If
        m_clsOutputDataOffsetInfoList.Clear()


        ' If either offset string is empty, the list stays empty. SelectPreviewString and
        ' SelectPreviewBinary then just clear the selection.
        If String.IsNullOrEmpty(stringOffsetData) Then
            Exit Sub
        End If
        If String.IsNullOrEmpty(binaryOffsetData) Then
            Exit Sub
        End If

        'データオフセット分割
        stringOffsetDatas = stringOffsetData.Split(","c)
        ' Each string holds alternating offset and length values separated by commas. For example,
        ' "0,5,6,3" describes two items: offset 0 with length 5, and offset 6 with length 3.
        binaryOffsetDatas = binaryOffsetData.Split(","c)
        ' The longer of the two lists sets the loop count. Positions missing from the shorter list
        ' read as "0" below.
        lineCount = Math.Max(stringOffsetDatas.Length, binaryOffsetDatas.Length)

        stringOffset = ""
        stringLength = ""
        binaryOffset = ""
        binaryLength = ""

        'データ数分の処理
        For dataIndex As Integer = 0 To lineCount - 1
            ' Even indexes (0, 2, ...) hold offsets and odd indexes hold lengths, so an entry is
            ' only added on an odd index, once its offset and length are both known.
            If (dataIndex Mod 2 = 0) Then
                '奇数
                stringOffset = If(stringOffsetDatas.Length > dataIndex, stringOffsetDatas(dataIndex), "0")
                binaryOffset = If(binaryOffsetDatas.Length > dataIndex, binaryOffsetDatas(dataIndex), "0")
            Else
                '偶数
                stringLength = If(stringOffsetDatas.Length > dataIndex, stringOffsetDatas(dataIndex), "0")
                binaryLength = If(binaryOffsetDatas.Length > dataIndex, binaryOffsetDatas(dataIndex), "0")

                ' A pair with any empty field is skipped and no entry is added. Later entries then
                ' shift down one place relative to list rows.
                If (String.IsNullOrEmpty(stringOffset)) Then
                    Continue For
                End If
                If (String.IsNullOrEmpty(binaryOffset)) Then
                    Continue For
                End If
                If (String.IsNullOrEmpty(stringLength)) Then
                    Continue For
                End If
                If (String.IsNullOrEmpty(binaryLength)) Then
                    Continue For
                End If

                ' With "0,5,6,3" for the string and "0,5,5,3" for the binary, this adds (0,5,0,5)
                ' and then (6,3,5,3). A non-numeric field makes Int32.Parse throw. A trailing
                ' offset with no length after it is never added.
                m_clsOutputDataOffsetInfoList.Add(New OutputDataOffsetInfo(Int32.Parse(stringOffset), Int32.Parse(stringLength), Int32.Parse(binaryOffset), Int32.Parse(binaryLength)))

            End If
        Next

    End Sub

    ''' <summary>
    ''' PreviewString（右上）にデータを表示
    ''' </summary>
    ''' <param name="previewData"></param>
    ''' <remarks></remarks>
    Private Sub ShowPreviewString(ByVal previewData As String)
        ' Both the empty and the normal path resynchronise the bar to the top, because replacing
        ' Text changes the line count.
        If String.IsNullOrEmpty(previewData) Then
            txtPreviewString.Text = ""
            ' PreviewStringのスクロールバーを同期
            SyncPreviewStringScrollBar(SyncPreviewScrollBarTriggers.OutputDataSeted)
            Exit Sub
        End If
        txtPreviewString.Text = previewData

        ' PreviewStringのスクロールバーを同期
        SyncPreviewStringScrollBar(SyncPreviewScrollBarTriggers.OutputDataSeted)
    End Sub
    ''' <summary>
    ''' PreviewBinary（左下）にデータを表示
    ''' </summary>
    ''' <param name="previewData"></param>
    ''' <remarks></remarks>
    Private Sub ShowPreviewBinary(ByVal previewData As String)
        ' Empty data clears both boxes and shows "0 Byte" before resetting the bar.
        If String.IsNullOrEmpty(previewData) Then
            txtPreviewAddress.Text = ""
            txtPreviewData.Text = ""
            lblTotalByte.Text = String.Format("{0} Byte", 0)
            ' PreviewBinaryのスクロールバーを同期
            SyncPreviewBinaryScrollBar(SyncPreviewScrollBarTriggers.OutputDataSeted)
            Exit Sub
        End If

        ' The data is split on single spaces, one token per byte. A trailing space yields an empty
        ' last token, and the byte count below allows for that.
        Dim dataList As String() = previewData.Split(" "c)
        Dim data As String
        Dim insertData As String = ""
        Dim dataIndex As Integer
        Dim dataCount As Integer
        txtPreviewAddress.Text = ""
        txtPreviewData.Text = ""

        For dataIndex = 0 To dataList.Length - 1
            data = dataList(dataIndex)

            'XX XX XX XX XX XX XX XX  XX XX XX XX XX XX XX XX
            If (dataIndex Mod COUNT_COLUMN_ALL = 0) Then
                'DataをPlace
                txtPreviewData.Text = txtPreviewData.Text & insertData.Trim()
                If String.IsNullOrEmpty(data) = False Then
                    If (dataIndex = 0) Then
                        '16の倍数のアドレスを表示
                        txtPreviewAddress.Text = String.Format("{0,8:x8}", 0)
                    Else
                        '16の倍数のアドレスを表示
                        txtPreviewAddress.Text = txtPreviewAddress.Text & String.Format("{0}{1,8:x8}", vbNewLine, dataIndex)
                        ' The newline is added to the data box here, so the row being started
                        ' follows it. The first row needs no leading newline.
                        txtPreviewData.Text = txtPreviewData.Text & vbNewLine
                    End If
                End If

                insertData = data
                'XX XX XX XX XX XX XX XX
            ElseIf (dataIndex Mod COUNT_COLUMN_HALF = 0) Then
                ' The 9th byte of each row (index 8, 24, ...) gets two spaces before it, splitting
                ' the row into two groups of 8 as the sample comment above shows.
                insertData = insertData & "  " & data
            Else
                insertData = insertData & " " & data
            End If
        Next

        'DataをPlace
        If String.IsNullOrEmpty(insertData.Trim()) = False Then
            ' The last, possibly partial row has no following 16-boundary to append it, so it is
            ' added after the loop. The Trim removes the space left by an empty trailing token.
            txtPreviewData.Text = txtPreviewData.Text & insertData.Trim()
        End If

        'データがある場合の件数補正
        dataCount = dataList.Length
        If Not (dataCount <= 0) Then
            ' For "41 42 " the split gives three tokens, the last one empty, so the label shows "2
            ' Byte".
            If String.IsNullOrEmpty(dataList(dataList.Length - 1)) Then
                dataCount = dataCount - 1
            End If
        End If

        lblTotalByte.Text = String.Format("{0} Byte", dataCount)

        ' PreviewBinaryのスクロールバーを同期
        SyncPreviewBinaryScrollBar(SyncPreviewScrollBarTriggers.OutputDataSeted)
    End Sub

    ''' <summary>
    ''' PreviewString上の項目を選択する
    ''' </summary>
    ''' <param name="selectedData">選択するOutputData</param>
    ''' <remarks></remarks>
    Private Sub SelectPreviewString(ByVal rowIndex As Integer, ByVal selectedData As OutputData)
        Dim moveLinesCount As Integer = 0
        Dim firstVisiblePos As Integer

        '選択なしか、選択可能なデータタイプでなかったら選択を外して終了
        If (selectedData Is Nothing OrElse selectedData.DataType = OutputData.DataTypes.[Null] OrElse selectedData.DataType = OutputData.DataTypes.Group OrElse m_clsOutputDataOffsetInfoList Is Nothing OrElse m_clsOutputDataOffsetInfoList.Count = 0) Then
            'セレクションを外す
            txtPreviewString.SelectionLength = 0
            Exit Sub
        End If

        Dim offsetinfo As OutputDataOffsetInfo
        Dim offsetinfoIndex As Integer
        Dim offset As Integer
        Dim length As Integer

        ' The list row index is used directly as the position in m_clsOutputDataOffsetInfoList,
        ' which relies on one parsed pair per row, in row order.
        offsetinfoIndex = rowIndex
        offsetinfo = m_clsOutputDataOffsetInfoList(offsetinfoIndex)
        offset = offsetinfo.StringOffset
        length = offsetinfo.StringLength

        '選択範囲の設定
        txtPreviewString.Select(offset, length)
        ' The first visible line is recorded before ScrollToCaret and read again after it. A
        ' difference means the text box scrolled itself and the separate bar must follow.
        firstVisiblePos = txtPreviewString.GetFirstVisibleLine()
        moveLinesCount = firstVisiblePos
        'スクロール
        txtPreviewString.ScrollToCaret()
        '移動後の行を算出
        moveLinesCount = txtPreviewString.GetFirstVisibleLine()

        'スクロールされていた場合、スクロールバーの同期を行う
        If (firstVisiblePos <> moveLinesCount) Then
            ' PreviewStringのスクロールバーを同期
            SyncPreviewStringScrollBar(SyncPreviewScrollBarTriggers.OutputDataSelected, moveLinesCount - firstVisiblePos)
        End If

    End Sub

    ''' <summary>
    ''' PreviewBinary上の項目を選択する
    ''' </summary>
    ''' <param name="selectedData">選択するOutputData</param>
    ''' <remarks></remarks>
    Private Sub SelectPreviewBinary(ByVal rowIndex As Integer, ByVal selectedData As OutputData)
        Dim moveLinesCount As Integer = 0
        Dim firstVisiblePos As Integer

        '選択なしか、選択可能なデータタイプでなかったら選択を外して終了
        If (selectedData Is Nothing OrElse selectedData.DataType = OutputData.DataTypes.[Null] OrElse selectedData.DataType = OutputData.DataTypes.Group OrElse m_clsOutputDataOffsetInfoList Is Nothing OrElse m_clsOutputDataOffsetInfoList.Count = 0) Then
            'セレクションを外す
            txtPreviewData.SelectionLength = 0
            Exit Sub
        End If

        Dim offsetinfo As OutputDataOffsetInfo
        Dim offsetinfoIndex As Integer
        Dim offset As Integer
        Dim length As Integer

        offsetinfoIndex = rowIndex
        offsetinfo = m_clsOutputDataOffsetInfoList(offsetinfoIndex)
        Dim addOffset As Integer
        Dim addLength As Integer
        Dim offsetLineCount As Integer
        Dim lengthLineCount As Integer

        Dim startLineCount As Integer
        Dim endLineCount As Integer
        Dim addStartOffset As Integer
        Dim addEndOffset As Integer

        ' BinaryOffset and BinaryLength count bytes. The code below turns them into character
        ' positions in the hex text, where each row is 16 two-character bytes with single spaces,
        ' an extra space after the 8th byte, and a newline between rows.
        offset = offsetinfo.BinaryOffset
        length = offsetinfo.BinaryLength

        ' offsetLineCount is the row holding the first selected byte, and lengthLineCount is the
        ' row holding the last one.
        offsetLineCount = Math.Floor(offset / 16)
        lengthLineCount = Math.Floor((offset + length - 1) / 16)

        addOffset = 0
        ' The start position is 2 characters per earlier byte plus their separators: one space for
        ' each earlier byte not at a row start, one extra space for each passed half-row, and a
        ' newline for each earlier row. For byte 20: 20 - 1 + (2 - 1) + 2 = 22, and 40 + 22 = 62,
        ' which is row 1 (starting at 50) plus 12 for the 5th byte.
        If (offset > 0) Then
            addOffset = offset - offsetLineCount
            addOffset = addOffset + (Math.Floor(offset / 8) - offsetLineCount)

            If (offsetLineCount > 0) Then
                addOffset = addOffset + (offsetLineCount * Len(vbNewLine))
            End If
        End If

        addLength = 0
        ' startLineCount and endLineCount are half-row (8-byte group) indexes, used to count how
        ' many group boundaries fall inside the selection.
        startLineCount = Math.Floor(offset / 8)
        endLineCount = Math.Floor((offset + length - 1) / 8)

        addEndOffset = lengthLineCount - offsetLineCount
        addStartOffset = endLineCount - startLineCount

        ' The length is one separator between each pair of selected bytes, plus one for each group
        ' boundary crossed. A row break adds the newline length and takes back 2. For bytes 14 to
        ' 17: 3 + 1 + 2 - 2 = 4, so the selection is 8 + 4 = 12 characters from position 43,
        ' ending after byte 17 on the next row.
        If (length > 0) Then
            addLength = length - 1
            addLength = addLength + addStartOffset

            If (addEndOffset > 0) Then
                addLength = addLength + (addEndOffset * Len(vbNewLine))
                addLength = addLength - (addEndOffset * 2)
            End If
        End If

        '選択範囲の設定
        txtPreviewData.Select((offset * 2) + addOffset, (length * 2) + addLength)
        ' As in SelectPreviewString, the first visible line is compared before and after
        ' ScrollToCaret, so the bar and the address box are only moved when the data box actually
        ' scrolled.
        firstVisiblePos = txtPreviewData.GetFirstVisibleLine()
        moveLinesCount = firstVisiblePos

        'スクロール
        txtPreviewData.ScrollToCaret()
        '移動後の行を算出
        moveLinesCount = txtPreviewData.GetFirstVisibleLine()

        'スクロールされていた場合、スクロールバーの同期とアドレスの同期を行う
        If (firstVisiblePos <> moveLinesCount) Then
            ' PreviewBinaryのスクロールバーを同期
            SyncPreviewBinaryScrollBar(SyncPreviewScrollBarTriggers.OutputDataSelected, moveLinesCount - firstVisiblePos)
        End If

    End Sub

    Private Function GetFolderPath(ByVal folderName As FolderNames) As String
        Dim fzPath As String
        ' The subfolder name is appended, with a trailing backslash, directly to the System path
        ' from GetFzPath. Unlisted values give an empty string.
        fzPath = FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.System)
        Select Case folderName
            Case FolderNames.Root
                Return fzPath
            Case FolderNames.RAMDisk
                Return fzPath & "RAMDisk\"
            Case FolderNames.USBDisk
                Return fzPath & "USBDisk\"
            Case Else
                Return ""
        End Select
    End Function

#End Region

#Region "プロパティー"
    ''' <summary>OutputDataを一覧表示するコントロール</summary>
    Private WithEvents lstOutputDataList As OutputDataListView

#End Region

#Region "メンバー変数"
    ''' <summary>PreviewStringのスクロールバー操作によるスクロール長</summary>
    Private m_intPreviousPreviewStringScrollPos As Integer
    ''' <summary>PreviewBinaryのスクロールバー操作によるスクロール長</summary>
    Private m_intPreviousPreviewBinaryScrollPos As Integer
    ''' <summary>スクロールバーの同期を行うかどうか</summary>
    Private m_blnDoSyncScrollBar As Boolean
    ''' <summary>OutputData存在場所情報</summary>
    Private m_clsOutputDataOffsetInfoList As List(Of OutputDataOffsetInfo)

#End Region

#Region "クラス内クラス"

    ''' <summary>
    ''' OutputDataの存在場所情報クラス
    ''' </summary>
    ''' <remarks></remarks>
    Public Class OutputDataOffsetInfo
        ''' <summary>ストリングデータへのオフセット</summary>
        Private m_intStringOffset As Integer
        ''' <summary>ストリングデータの長さ</summary>
        Private m_intStringLength As Integer
        ''' <summary>バイナリデータへのオフセット</summary>
        Private m_intBinaryOffset As Integer
        ''' <summary>バイナリデータの長さ</summary>
        Private m_intBinaryLength As Integer

        ''' <summary>
        ''' ストリングデータへのオフセット
        ''' </summary>
        ''' <remarks></remarks>
        Public Property StringOffset() As Integer
            Get
                Return m_intStringOffset
            End Get
            Set(ByVal value As Integer)
                m_intStringOffset = value
            End Set
        End Property
        ''' <summary>
        ''' ストリングデータの長さ
        ''' </summary>
        ''' <remarks></remarks>
        Public Property StringLength() As Integer
            Get
                Return m_intStringLength
            End Get
            Set(ByVal value As Integer)
                m_intStringLength = value
            End Set
        End Property
        ''' <summary>
        ''' バイナリデータへのオフセット
        ''' </summary>
        ''' <remarks></remarks>
        Public Property BinaryOffset() As Integer
            Get
                Return m_intBinaryOffset
            End Get
            Set(ByVal value As Integer)
                m_intBinaryOffset = value
            End Set
        End Property
        ''' <summary>
        ''' バイナリデータの長さ
        ''' </summary>
        ''' <remarks></remarks>
        Public Property BinaryLength() As Integer
            Get
                Return m_intBinaryLength
            End Get
            Set(ByVal value As Integer)
                m_intBinaryLength = value
            End Set
        End Property

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="stringOffset">ストリングデータへのオフセット</param>
        ''' <param name="stringLength">ストリングデータの長さ</param>
        ''' <param name="binaryOffset">バイナリデータへのオフセット</param>
        ''' <param name="binaryLength">バイナリデータの長さ</param>
        ''' <remarks></remarks>
        Public Sub New(ByVal stringOffset As Integer, ByVal stringLength As Integer, ByVal binaryOffset As Integer, ByVal binaryLength As Integer)
            ' String values are character positions in the text preview. Binary values are byte
            ' indexes that SelectPreviewBinary converts into positions in the formatted hex text.
            m_intStringOffset = stringOffset
            m_intStringLength = stringLength
            m_intBinaryOffset = binaryOffset
            m_intBinaryLength = binaryLength
        End Sub

    End Class

#End Region

#Region "定数"
    ''' <summary>テキストボックスのスクロールメッセージ</summary>
    Private Const EM_SCROLL As UInteger = &HB5
    ''' <summary>テキストボックスの行単位スクロールメッセージ</summary>
    Private Const EM_LINESCROLL As UInteger = &HB6
    ''' <summary>フォームの状態(Minimized)</summary>
    Private Const FORM_WINDOWSTATE_MINIMIZED As Integer = 1
    ''' <summary>標準フォームの最小サイズ</summary>
    Private ReadOnly MinimumSizeForm As Size

    ''' <summary>Firstカラムの定数</summary>
    Private Const COUNT_COLUMN_ALL As Integer = 16
    ''' <summary>Secondカラムの定数</summary>
    Private Const COUNT_COLUMN_HALF As Integer = 8

    ''' <summary>フォルダ名称</summary>
    Private Enum FolderNames
        ''' <summary>ルートフォルダ</summary>
        Root
        ''' <summary>RAMディスクフォルダ</summary>
        RAMDisk
        ''' <summary>USBディスクフォルダ</summary>
        USBDisk
    End Enum
#End Region


End Class
