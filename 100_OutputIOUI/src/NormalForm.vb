' Shows a list of output entries read from unit data and a hex-style preview of the data they
' produce, with the two kept in step. On load and on each external or list-raised update, the
' entries are read into OutputDataListView with a trailing blank row, and the list is asked to
' build the preview text. That text comes back through PreviewDataUpdate, and ShowPreview lays it
' out as 16 items per line with a hex address column. Two text boxes and the separate vsbPreview
' bar scroll together: the bar copies the data box's scroll info, and its moves are sent to both
' boxes as line scrolls. m_blnDoSyncScrollBar and m_intPreviousPreviewScrollPos stop bar changes
' made in code from scrolling the boxes again.
Option Explicit On

Imports System.Runtime.InteropServices
Imports ProcItemForm
Imports OutputDataSupport

Partial Public Class NormalForm

    'タブページ1列／2列の列数定数
    Private Const COUNT_COLUMN_ALL As Integer = 16
    ''' <summary>
    ''' Items per preview line and where the extra gap goes inside a line; ShowPreview and
    ''' SelectPreviewData both depend on this 16/8 layout.
    ''' </summary>
    Private Const COUNT_COLUMN_HALF As Integer = 8

    'フォームの最小サイズを決める定数
    Private ReadOnly MinimumSizeForm As New Size(COUNT_COLUMN_ALL * (2 * 2) + (COUNT_COLUMN_ALL - 1) * 2, 300)   '16列×2バイト＋半角スペース15個
    Private Const FORM_WINDOWSTATE_MINIMIZED As Integer = 1

    '出力データリスト
    Private WithEvents lstOutputDataList As OutputDataListView

#Region "モニタプレビューエリア表示領域関連処理"
    'SendMessage()で使用する定数とメソッドを定義
    Private Enum ScrollParams As UInt32
        SB_LINEUP = 0
        SB_LINEDOWN = 1
        SB_PAGEUP = 2
        SB_PAGEDOWN = 3
    End Enum
    ''' <summary>
    ''' Says why the bar is being resynced; only OutputDataSeted and OutputDataSelected get their
    ''' own handling in SyncPreviewScrollBar.
    ''' </summary>
    Private Enum SyncPreviewScrollBarTriggers
        OutputDataSeted         '出力データの表示
        PreviewResized          'プレビュー領域のリサイズ
        OutputDataSelected      '出力データのカーソル選択
    End Enum

    '前回の縦スクロールバー位置を保存する
    Private m_intPreviousPreviewScrollPos As Integer
    '縦スクロールバーのイベント中に一時的に処理を停止哲するためのフラグ
    Private m_blnDoSyncScrollBar As Boolean
    'SendMessageメソッドの定数
    Private Const EM_SCROLL As UInt32 = 181
    ''' <summary>
    ''' Win32 edit-control message that scrolls by a line count passed in lParam; negative counts
    ''' scroll up.
    ''' </summary>
    Private Const EM_LINESCROLL As UInt32 = 182

    <DllImport("coredll.dll", EntryPoint:="SendMessage", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Public Shared Function SendMessage_CE(ByVal hWnd As IntPtr, ByVal wMsg As Int32, ByVal wParam As Int32, ByVal lParam As Int32) As Int32
    End Function
    <DllImport("user32.dll", EntryPoint:="SendMessage", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Private Shared Function SendMessage_XP(ByVal hWnd As IntPtr, ByVal wMsg As Int32, ByVal wParam As Int32, ByVal lParam As Int32) As Int32
    End Function
    ''' <summary>
    ''' Picks the Windows CE library when running on CE and user32 otherwise, and passes the result
    ''' straight back.
    ''' </summary>
    Public Shared Function SendMessage(ByVal hWnd As IntPtr, ByVal wMsg As Int32, ByVal wParam As Int32, ByVal lParam As Int32) As Int32
        If Environment.OSVersion.Platform = PlatformID.WinCE Then
            Return SendMessage_CE(hWnd, wMsg, wParam, lParam)
        Else
            Return SendMessage_XP(hWnd, wMsg, wParam, lParam)
        End If
    End Function
#End Region

#Region "フォームロード処理"
    ''' <summary>
    ''' InitControl must run first because SetControlData uses the list view it creates; the size is
    ''' clamped to the primary screen's working area before data is shown.
    ''' </summary>
    Private Sub NormalForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'コントロールの初期化
        InitControl()
        Dim intInitWidth As Integer = Me.Width
        Dim intInitHeight As Integer = Me.Height
        Dim intScreenWidth As Integer = Screen.PrimaryScreen.WorkingArea.Width
        Dim intScreenHeight As Integer = Screen.PrimaryScreen.WorkingArea.Height
        Me.Size = New Size(Math.Min(intInitWidth, intScreenWidth), _
                      Math.Min(intInitHeight, intScreenHeight))

        'プレビュー表示のリサイズ処理等更新
        SetControlData()

    End Sub
#End Region

#Region "外部からデータ更新を受ける処理"
    ''' <summary>
    ''' Rebuilds the list the same way as SetControlData, but passes False to DispOutputDataList and
    ''' does not call DeleteOutputData.
    ''' </summary>
    Public Overrides Function UpdateTargetData() As Integer
        '適用出力データリストの取得
        Dim deleteOutputNos() As Integer = Nothing
        Dim aryOutputList As List(Of OutputData) = GetOutputDataList(deleteOutputNos)

        '出力データリストを表示する
        lstOutputDataList.DispOutputDataList(aryOutputList, False)
        lstOutputDataList.AddBlankData(OutputIOData.CreateBlankOutputData(-1))
        '縦スクロールバー位置を合わせる
        SyncPreviewScrollBar(SyncPreviewScrollBarTriggers.OutputDataSeted)

        'プレビュー表示データを作成する
        lstOutputDataList.CreatePreviewData()

    End Function
#End Region

#Region "モニタプレビューエリアサイズ変更"
    '縦スクロールバー操作時処理
    Private Sub vsbPreview_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles vsbPreview.ValueChanged
        '外部から設定された場合は処理を抜ける
        If Not m_blnDoSyncScrollBar Then Exit Sub

        ' m_blnDoSyncScrollBar is False until SyncPreviewScrollBar first sets it, so bar changes
        ' before then move neither text box.
        Dim intLineOffset As Integer
        'スクロール量の設定
        Dim stcScrollInfo As FZ_CustomControl.SCROLLINFO = GetPreviewScrollBarInfo()
        stcScrollInfo.nPos = vsbPreview.Value
        'スクロールバーをシフト
        intLineOffset = vsbPreview.Value - m_intPreviousPreviewScrollPos
        ' Only the change since the last position is sent: moving the bar from 3 to 7 scrolls both
        ' boxes down 4 lines, which keeps the address and data rows aligned.
        SendMessage(txtPreviewData.Handle, EM_LINESCROLL, 0, intLineOffset)
        SendMessage(txtPreviewAddress.Handle, EM_LINESCROLL, 0, intLineOffset)

        '前回のスクロールバー位置を更新する
        m_intPreviousPreviewScrollPos = vsbPreview.Value
    End Sub
    'リサイズのタイミングで縦スクロールバーのマキシマム値とラージチェンジを設定する
    Private Sub pnlPreview_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles splContainerNormal.Resize
        ' With this trigger only Enabled, Maximum and LargeChange are refreshed; the bar's Value
        ' is left alone.
        SyncPreviewScrollBar(SyncPreviewScrollBarTriggers.PreviewResized)
    End Sub
#End Region

#Region "出力データリスト処理"
    'アイテム追加
    Private Sub lstOutputDataList_OutputDataAdd(ByVal sender As OutputDataListView, ByVal e As OutputDataListView.OutputDataChangeEventArgs) Handles lstOutputDataList.OutputDataAdd
        '空データを作成
        Dim outputBlankData As OutputIOData = OutputIOData.CreateBlankOutputData(e.TargetRowIndex)

        '編集画面表示
        Using dlgNewOutputDataEdit As New OutputDataEditForm(e.InsertIndex) _
            With {.ParentProcItemForm = Me, .OutputData = outputBlankData, .DataTypeMessageMap = sender.DataTypeMessageMap}
            ' On cancel, Exit Sub leaves the list untouched and Using still disposes the dialog.
            If dlgNewOutputDataEdit.ShowDialog <> DialogResult.OK Then Exit Sub

            '空白データを削除後データを追加
            sender.DeleteBlankData()
            ' The blank row is removed first and added back after the insert, so it stays the last
            ' row.
            sender.AddOutputData(e.TargetRowIndex, dlgNewOutputDataEdit.OutputData)
            sender.AddBlankData(Nothing)
        End Using
    End Sub
    'アイテム編集
    Private Sub lstOutputDataList_OutputDataEdit(ByVal sender As OutputDataListView, ByVal e As OutputDataListView.OutputDataChangeEventArgs) Handles lstOutputDataList.OutputDataEdit
        Using dlgNewOutputDataEdit As New OutputDataEditForm(e.InsertIndex) _
                    With {.ParentProcItemForm = Me, .OutputData = e.TargetOutputData, .DataTypeMessageMap = sender.DataTypeMessageMap}
            If dlgNewOutputDataEdit.ShowDialog <> DialogResult.OK Then Exit Sub
            ' The existing entry is passed in; the row is replaced only when the dialog returns
            ' OK.
            sender.UpdateOutputData(e.TargetRowIndex, dlgNewOutputDataEdit.OutputData)
        End Using
    End Sub
    'アイテム更新
    Private Sub lstOutputDataList_OutputDataUpdate(ByVal sender As OutputDataListView, ByVal e As OutputDataListView.OutputDataChangeEventArgs) Handles lstOutputDataList.OutputDataUpdate
        ' Any change the list reports causes a full reread of the unit data and a new preview.
        UpdateTargetData()
    End Sub
    'プレビュー表示データ作成完了
    Private Sub lstOutputDataList_PreviewDataUpdate(ByVal sender As OutputDataListView, ByVal e As OutputDataListView.PreviewDataUpdateEventArgs) Handles lstOutputDataList.PreviewDataUpdate
        ' The preview text that the list builds after CreatePreviewData is delivered here.
        ShowPreview(e.OutputData)
    End Sub
    '出力データ選択時のプレビュー選択
    Private Sub lstOutputDataList_SelectedIndexChanged(ByVal sender As OutputDataListView, ByVal e As OutputDataListView.SelectedIndexChangedEventArgs) Handles lstOutputDataList.SelectedIndexChanged
        ' Highlights the selected entry's bytes in the preview and scrolls to them.
        Me.SelectPreviewData(e.TargetRowIndex, e.TargetOutputData)
    End Sub
#End Region

#Region "出力データ選択ダイアログ表示"
    ''' <summary>
    ''' On OK only the preview is rebuilt; the list contents are not reread.
    ''' </summary>
    Private Sub btnOutputSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOutputSelect.Click
        Using dlgOuputSelect As New OutputSelectForm With {.ParentProcItemForm = Me}
            'ダイアログを表示し、戻り値により処理判定
            If dlgOuputSelect.ShowDialog <> DialogResult.OK Then Exit Sub
            'プレビュー表示データを作成する
            lstOutputDataList.CreatePreviewData()
        End Using
    End Sub
#End Region

#Region "データ更新処理"
    'コントロールの初期化
    Private Sub InitControl()
        '出力データリストコントロールを生成し、配置する
        lstOutputDataList = New OutputDataListView()
        ' lstOutputDataList is declared WithEvents, so assigning it here also hooks up the Handles
        ' methods in this form.
        splContainerNormal.Panel1.Controls.Add(lstOutputDataList)
        lstOutputDataList.Anchor = CType(AnchorStyles.Top + AnchorStyles.Bottom + AnchorStyles.Left + AnchorStyles.Right, AnchorStyles)
        lstOutputDataList.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        lstOutputDataList.Location = New System.Drawing.Point(10, 2)
        lstOutputDataList.Name = "lstOutputDataList"
        lstOutputDataList.Size = New System.Drawing.Size(1004, 398)
        lstOutputDataList.TabIndex = 0
        lstOutputDataList.OutputDataType = OutputDataListView.OutputTypes.OutputIO
        ' OutputDataType is set before InitControl(Me) is called.
        lstOutputDataList.InitControl(Me)

        'プレビューをクリア
        txtPreviewAddress.Text = ""
        txtPreviewData.Text = ""

        'メッセージの設定
        SetMessage()

    End Sub
    'コントロールにデータ設定処理
    Private Sub SetControlData()

        '適用出力データリストの取得
        Dim deleteOutputNos() As Integer = Nothing
        Dim aryOutputList As List(Of OutputData) = GetOutputDataList(deleteOutputNos)

        '出力データリストを表示する
        lstOutputDataList.DispOutputDataList(aryOutputList, True)
        lstOutputDataList.AddBlankData(OutputIOData.CreateBlankOutputData(-1))
        ' deleteOutputNos holds the numbers from the first empty output to 1023, or Nothing when all
        ' 1024 are set.
        lstOutputDataList.DeleteOutputData(deleteOutputNos)

        'プレビューエリアの設定
        SyncPreviewScrollBar(SyncPreviewScrollBarTriggers.OutputDataSeted)

        'プレビュー表示データを作成する
        lstOutputDataList.CreatePreviewData()

    End Sub
    '出力データリストをメモリテーブルにセットする処理
    Private Function GetOutputDataList(ByRef deleteOutputNos() As Integer) As List(Of OutputData)
        Dim ret As New List(Of OutputData)
        Dim deleteOutputNoList As New List(Of Integer)
        deleteOutputNos = Nothing
        For lcount As Integer = 0 To 1023

            ' Keys use a four-digit zero-padded number, such as "output0007" and "title0007".
            Dim outputName As String = UnitDataS("output" & lcount.ToString("D4"))
            Dim title As String = UnitDataS("title" & lcount.ToString("D4"))
            'データが空なら出力データリスト終了
            If String.IsNullOrEmpty(outputName) Then
                ' Reading stops at the first empty name, so set entries after a gap are never
                ' loaded. For example, if 0000 to 0002 are set, 3 entries are returned and 3 to
                ' 1023 (1021 numbers) are marked for deletion.
                For noL As Integer = lcount To 1023
                    deleteOutputNoList.Add(noL)
                Next
                Exit For
            Else
                ret.Add(New OutputIOData(lcount, outputName, title))
            End If
        Next
        If deleteOutputNoList.Count > 0 Then
            deleteOutputNos = deleteOutputNoList.ToArray()
        End If
        Return ret
    End Function
#End Region

#Region "メッセージ設定"
    Private Sub SetMessage()
        btnOutputSelect.Text = GetText("SettingOutput")

    End Sub
#End Region

#Region "モニタプレビューエリア表示領域再計算処理"
    '縦スクロールバーの表示を設定
    Private Sub SyncPreviewScrollBar(ByVal trigger As SyncPreviewScrollBarTriggers, _
                                     Optional ByVal moveLineCount As Integer = 0)
        '現在のスクロールバーの情報を取得
        Dim stcScrollInfo As FZ_CustomControl.SCROLLINFO = GetPreviewScrollBarInfo()
        ' The whole text fits when the page covers the full range. For example, nMax 19 with nPage
        ' 20 disables the bar and resets it to 0.
        If stcScrollInfo.nPage - 1 = stcScrollInfo.nMax Then
            '全てのデータを表示できる場合
            vsbPreview.Enabled = False
            vsbPreview.Maximum = vsbPreview.Minimum
            vsbPreview.LargeChange = CInt(stcScrollInfo.nPage)
            vsbPreview.Value = 0
            '前回のスクロールバー位置を更新する
            m_intPreviousPreviewScrollPos = 0
        Else
            '全てのデータが表示できない場合
            If Not vsbPreview.Enabled Then vsbPreview.Enabled = True
            ' WinForms limits Value to Maximum - LargeChange + 1, which is the same top position
            ' the Win32 bar allows, so the two bars scroll over the same range.
            vsbPreview.Maximum = stcScrollInfo.nMax
            vsbPreview.LargeChange = CInt(stcScrollInfo.nPage)
            ' PreviewResized has no Case here, so a resize keeps the current position.
            Select Case trigger
                Case SyncPreviewScrollBarTriggers.OutputDataSeted
                    'プレビュー表示データが設定された場合はスクロールバーの状態をアップデートするだけ
                    '外部から設定された場合は処理を抜ける
                    m_blnDoSyncScrollBar = False
                    ' The flag is cleared around this Value change so that ValueChanged does not
                    ' send a second EM_LINESCROLL.
                    vsbPreview.Value = 0
                    m_intPreviousPreviewScrollPos = vsbPreview.Value
                    m_blnDoSyncScrollBar = True
                Case SyncPreviewScrollBarTriggers.OutputDataSelected
                    '出力データが選択された場合の動作
                    '外部から設定された場合は処理を抜ける
                    m_blnDoSyncScrollBar = False
                    vsbPreview.Value = stcScrollInfo.nPos
                    '前回のスクロールバー位置を更新する
                    m_intPreviousPreviewScrollPos = vsbPreview.Value
                    ' ScrollToCaret has already moved the data box, so only the address box is
                    ' scrolled by the same number of lines to keep the rows paired.
                    If moveLineCount <> 0 Then
                        'プレビューアドレス領域をスクロールさせる
                        SendMessage(txtPreviewAddress.Handle, EM_LINESCROLL, 0, moveLineCount)
                    End If
                    m_blnDoSyncScrollBar = True
            End Select
        End If
    End Sub

    '更新状態を取得する関数
    Private Function GetPreviewScrollBarInfo() As FZ_CustomControl.SCROLLINFO
        Dim stcScrollInfo As New FZ_CustomControl.SCROLLINFO
        ' cbSize is the sum of the byte sizes of the seven fields as Len reports them; with seven
        ' 4-byte fields this is 28.
        stcScrollInfo.cbSize = CUInt(Len(stcScrollInfo.cbSize) + Len(stcScrollInfo.fMask) + Len(stcScrollInfo.nMin) + Len(stcScrollInfo.nMax) + Len(stcScrollInfo.nPage) + Len(stcScrollInfo.nPos) + Len(stcScrollInfo.nTrackPos))
        stcScrollInfo.fMask = 23UI

        ' The data box's own vertical bar is the source for the shared bar.
        txtPreviewData.GetScrollInfo(txtPreviewData.Handle, FZ_CustomControl.ScrollBarConstants.SB_VERT, stcScrollInfo)
        Return stcScrollInfo
    End Function
#End Region

#Region "プレビュー表示制御処理"

    '出力データが作成された場合に呼ばれる
    Private Sub ShowPreview(ByVal previewData As String)
        ' With no preview text, both boxes are cleared and the bar is resynced, which normally
        ' disables it.
        If String.IsNullOrEmpty(previewData) Then
            'データがなくなった場合は日時するプレビュー表示を消して処理を抜ける
            txtPreviewAddress.Text = ""
            txtPreviewData.Text = ""
            SyncPreviewScrollBar(SyncPreviewScrollBarTriggers.OutputDataSeted)
            Exit Sub
        End If

        '２列ずつ読み飛ばしながら表示
        Dim strPreviewData As String = previewData
        ' Each space-separated item is one byte column, and its index is the byte offset shown in
        ' the address box.
        Dim aryPreviewDatas() As String = strPreviewData.Split(CChar(" "))
        Dim strLineData As String = ""
        txtPreviewAddress.Text = ""
        txtPreviewData.Text = ""
        For lngCount As Integer = 0 To aryPreviewDatas.Length - 1
            Dim strData As String = aryPreviewDatas(lngCount)
            ' Each line is written out only when the next line starts; the final partial line is
            ' written after the loop.
            If lngCount Mod COUNT_COLUMN_ALL = 0 Then
                'データ数が2行分たまった場合にプレビューデータを作成する
                txtPreviewData.Text &= strLineData.Trim
                ' An empty item on a line boundary starts no new line. For example, 32 items plus
                ' a trailing space give an empty 33rd item at index 32, so only 2 address lines
                ' appear.
                If Not String.IsNullOrEmpty(strData) Then
                    If lngCount = 0 Then
                        ' Addresses are 8-digit lowercase hex offsets, so index 16 shows as
                        ' 00000010.
                        txtPreviewAddress.Text = String.Format("{0,8:x8}", 0)
                    Else
                        txtPreviewAddress.Text &= String.Format("{0}{1,8:x8}", vbCrLf, lngCount)
                        txtPreviewData.Text &= vbCrLf
                    End If
                End If
                strLineData = strData
            Else
                ' Items 8 to 15 of each line are preceded by a double space, so a line of
                ' two-character items is 48 characters long.
                If lngCount Mod COUNT_COLUMN_HALF = 0 Then
                    strLineData &= "  " & strData
                Else
                    strLineData &= " " & strData
                End If
            End If
        Next
        ' Writes the last line when it is shorter than 16 items or is the only line.
        If Not String.IsNullOrEmpty(strLineData.Trim) Then txtPreviewData.Text &= strLineData.Trim

        SyncPreviewScrollBar(SyncPreviewScrollBarTriggers.OutputDataSeted)
    End Sub

    '選択されたデータに対応するプレビューデータを選択する
    Private Sub SelectPreviewData(ByVal rowIndex As Integer, ByVal targetOutputData As OutputData)
        Dim intOutputOffset As Integer
        Dim intOutputSize As Integer
        ' Blank rows, AnyMemory entries and no selection simply clear the highlight.
        If targetOutputData Is Nothing OrElse targetOutputData.DataType = OutputData.DataTypes.BlankData OrElse targetOutputData.DataType = OutputData.DataTypes.AnyMemory Then
            txtPreviewData.SelectionLength = 0
            Exit Sub
        Else
            intOutputOffset = targetOutputData.Offset
            intOutputSize = targetOutputData.DataSize
        End If
        '開始列、終了列の座標を求める
        Dim intPreviewStartLine As Integer = CInt(Math.Floor(intOutputOffset / COUNT_COLUMN_ALL))
        Dim intPreviewEndLineRaw As Integer = CInt(Math.Floor((intOutputOffset + intOutputSize - 1) / COUNT_COLUMN_ALL))

        '開始カラムの座標を求める
        Dim intPreviewStartIndex As Integer = 0
        If intOutputOffset > 0 Then
            intPreviewStartIndex = intOutputOffset - intPreviewStartLine   'スペースを含めない座標を求める
            intPreviewStartIndex += CInt(Math.Floor(intOutputOffset / COUNT_COLUMN_HALF) - intPreviewStartLine)     '２列ごとの区切りを加算してスペースを含めた座標に変換
            If intPreviewStartLine > 0 Then
                intPreviewStartIndex += (intPreviewStartLine * Len(vbCrLf))
            End If
        End If

        '選択するデータの長さを求める
        Dim intPreviewSize As Integer = 0
        '開始カラムと終了カラムの座標を求める
        Dim intPreviewStartColumn As Integer = CInt(Math.Floor(intOutputOffset / COUNT_COLUMN_HALF))
        Dim intPreviewEndColumn As Integer = CInt(Math.Floor((intOutputOffset + intOutputSize - 1) / COUNT_COLUMN_HALF))
        Dim intPreviewEndLine As Integer = intPreviewEndLineRaw - intPreviewStartLine
        Dim intPreviewEndColumnOffset As Integer = intPreviewEndColumn - intPreviewStartColumn
        ' The length is 3 * size - 1 plus the number of 8-byte group boundaries crossed. The CRLF
        ' added per line and the 2 subtracted per line cancel, because a line break also counts as
        ' two group boundaries. For example, offset 14 and size 4 give a length of 12.
        If intOutputSize > 0 Then
            intPreviewSize = intOutputSize - 1                           'データ部の長さ
            intPreviewSize += intPreviewEndColumnOffset                 'スペースを含めた長さに置き換える
            If intPreviewEndLine > 0 Then
                intPreviewSize += intPreviewEndLine * Len(vbCrLf)      '改行文字の長さを加える
                intPreviewSize -= intPreviewEndLine * 2                      '２列ごとのスペースの分を引く
            End If
        End If


        txtPreviewData.Select(intOutputOffset * 2 + intPreviewStartIndex, intOutputSize * 2 + intPreviewSize)

        '選択範囲がある位置にスクロールを設定

        '選択範囲がテキストボックスの表示範囲外にある場合は位置を合わせる
        Dim intCurrentPrevLine As Integer
        ' The first visible line is compared before and after ScrollToCaret, and only a real jump
        ' is passed to the bar and the address box as a line delta.
        Dim intNewPrevLine As Integer = txtPreviewData.GetFirstVisibleLine
        intCurrentPrevLine = intNewPrevLine
        Call txtPreviewData.ScrollToCaret()
        intNewPrevLine = txtPreviewData.GetFirstVisibleLine
        If intCurrentPrevLine <> intNewPrevLine Then
            SyncPreviewScrollBar(SyncPreviewScrollBarTriggers.OutputDataSelected, intNewPrevLine - intCurrentPrevLine)
        End If
    End Sub
#End Region
End Class
