' Lays out the parallel-output editing form: an output data list on the left and a bit-level
' preview list with a separate vertical scroll bar on the right. Output entries are read from the
' unit data slots by GetOutputDataList, shown in lstOutputDataList, and the list raises events
' that open add/edit dialogs or hand back a comma-separated preview string. ShowPreview turns that
' string into one row per value, split into 16 bit columns plus decimal and hex columns.
' vsbPreview is kept in step with the preview list's own vertical scroll state through
' SyncPreviewScrollBar and GetPreviewScrollBarInfo. The m_blnDoSyncScrollBar flag keeps value
' changes made in code from scrolling the list a second time.
Option Strict Off
Option Explicit On

Imports OutputDataSupport

''' <summary>
''' 通常フォーム
''' </summary>
''' <remarks></remarks>
Public Class NormalForm

    ''' <summary>
    ''' Reasons for resynchronising the preview scroll bar. Only OutputDataSeted and
    ''' OutputDataSelected change vsbPreview.Value; PreviewResized only refreshes the range, page
    ''' size and enabled state.
    ''' </summary>
    Private Enum SyncPreviewScrollBarTriggers
        OutputDataSeted
        PreviewResized
        OutputDataSelected
    End Enum

    '-------------------------------------------------------------------------------
    '   com.Win32.SendMessage
    '-------------------------------------------------------------------------------
    ''' <summary>Win32 API ＤＬＬ参照宣言</summary>
    ''' <param name="hWnd">ｳｨﾝﾄﾞｳのハンドル</param>
    ''' <param name="wMsg">ﾒｯｾｰｼﾞ</param>
    ''' <param name="wParam">追加の情報(0固定)</param>
    ''' <param name="lParam">追加の情報</param>
    ''' <returns>返し値</returns>
    ''' <remarks></remarks>
    Declare Auto Function SendMessage_CE Lib "coredll.dll" _
    Alias "SendMessage" _
    (ByVal hWnd As IntPtr, ByVal wMsg As Integer, _
     ByVal wParam As Integer, ByVal lParam As Integer) _
    As Integer
    ''' <summary>Win32 API ＤＬＬ参照宣言</summary>
    ''' <param name="hWnd">ｳｨﾝﾄﾞｳのハンドル</param>
    ''' <param name="wMsg">ﾒｯｾｰｼﾞ</param>
    ''' <param name="wParam">追加の情報(0固定)</param>
    ''' <param name="lParam">追加の情報</param>
    ''' <returns>返し値</returns>
    ''' <remarks></remarks>
    Private Declare Auto Function SendMessage_XP Lib "user32.dll" _
    Alias "SendMessage" _
    (ByVal hWnd As IntPtr, ByVal wMsg As Integer, _
     ByVal wParam As Integer, ByVal lParam As Integer) _
    As Integer

    ''' <summary>
    ''' Calls SendMessage from coredll.dll when running on Windows CE and from user32.dll on every
    ''' other platform, so the form can call one name on both.
    ''' </summary>
    Public Shared Function SendMessage(ByVal hWnd As IntPtr, ByVal wMsg As Integer, _
                    ByVal wParam As Integer, ByVal lParam As Integer) _
                    As Integer
        If System.Environment.OSVersion.Platform = PlatformID.WinCE Then
            Return SendMessage_CE(hWnd, wMsg, wParam, lParam)
        Else
            Return SendMessage_XP(hWnd, wMsg, wParam, lParam)
        End If
    End Function

    ReadOnly MinimumSizeForm As New Size(400, 400)

    Private Const FORM_WINDOWSTATE_MINIMIZED As Integer = 1

    '-------------------------------------------------------------------------------
    ' Member variables
    '-------------------------------------------------------------------------------
    Private WithEvents lstOutputDataList As OutputDataListView
    ''' <summary>
    ''' Last vsbPreview value already applied to the preview list; the next ValueChanged scrolls the
    ''' list by the difference from it.
    ''' </summary>
    Private m_intPreviousPreviewScrollPos As Integer
    ''' <summary>
    ''' While False, vsbPreview_ValueChanged ignores changes, so values set in code are not sent to
    ''' the list again. It starts False and is first set True by SyncPreviewScrollBar.
    ''' </summary>
    Private m_blnDoSyncScrollBar As Boolean

    ''' <summary>
    ''' Text standing for a set bit and a cleared bit in the preview's bit columns, loaded in
    ''' SetMessage.
    ''' </summary>
    Private m_BitOn As String
    Private m_BitOff As String
    ''' <summary>
    ''' Format string for the preview's first column, filled with the 1-based row number.
    ''' </summary>
    Private m_strValueOutputNo As String

    '-------------------------------------------------------------------------------
    ' Form Events
    '-------------------------------------------------------------------------------

    Private Sub NormalForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles MyBase.Load
        ' Must run first: it creates lstOutputDataList and sets the preview column titles and bit
        ' texts that SetControlData and ShowPreview rely on.
        InitControl()

        ' 作業領域を超えないようにサイズを制約する。
        Dim width As Integer = Me.Width
        ' Clamps each dimension on its own to the primary screen's working area. For example, a
        ' 1200 x 900 form on a 1024 x 738 working area becomes 1024 x 738, while 800 x 600 stays
        ' unchanged.
        Dim height As Integer = Me.Height
        Dim screenWidth As Integer = Screen.PrimaryScreen.WorkingArea.Width
        Dim screenHeight As Integer = Screen.PrimaryScreen.WorkingArea.Height
        Me.Size = New Size(Math.Min(width, screenWidth), Math.Min(height, screenHeight))

        SetControlData()
    End Sub

    ''' <summary>
    ''' Reloads the output list on the OutputDataUpdate event. Unlike SetControlData it passes False
    ''' to DispOutputDataList, deletes no output numbers and leaves the preview columns alone. It
    ''' reaches End Function without a Return, so it yields 0.
    ''' </summary>
    Public Overrides Function UpdateTargetData() As Integer

        Dim deleteOutputNos() As Integer = Nothing
        Dim outputDatas As List(Of OutputData) = GetOutputDataList(deleteOutputNos)
        Me.lstOutputDataList.DispOutputDataList(outputDatas, False)
        ' A blank row is always kept as the last row of the list; the add handler relies on this
        ' when it removes and re-adds it.
        Me.lstOutputDataList.AddBlankData(OutputParallelData.CreateBlankOutputData())

        ' Resets the bar to the top before the list builds preview data, which in turn raises
        ' PreviewDataUpdate and ShowPreview.
        Me.SyncPreviewScrollBar(SyncPreviewScrollBarTriggers.OutputDataSeted, 0)

        Me.lstOutputDataList.CreatePreviewData()

    End Function

    '-------------------------------------------------------------------------------
    ' Control Events
    '-------------------------------------------------------------------------------

    Private Sub vsbPreview_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles vsbPreview.ValueChanged
        If Not Me.m_blnDoSyncScrollBar Then
            Return
        End If

        ' 取得したスクロール情報は変更せず、引数を渡すオブジェクトのコピー値を変更する。
        Dim scrollInfoForSendMessage As Win32.SCROLLINFO = Me.GetPreviewScrollBarInfo()
        ' Only the copy returned by GetPreviewScrollBarInfo is changed; the list's own scroll info
        ' is left untouched.
        scrollInfoForSendMessage.nPos = vsbPreview.Value

        ' Change since the last applied position. For example, from 3 to 7 gives 4, sent below as
        ' 64.
        Dim moveLineCount As Integer = vsbPreview.Value - Me.m_intPreviousPreviewScrollPos

        ' Sends the preview list the position change multiplied by 16 as lParam; a negative change
        ' gives a negative value.
        SendMessage(lstParallelPreview.Handle, &H1014, 0, moveLineCount * 16)

        ' Stored after sending so the next change is measured from the position just applied.
        Me.m_intPreviousPreviewScrollPos = vsbPreview.Value
    End Sub

    ''' <summary>
    ''' Handles resizes of the split container, since a new size can change how many preview rows
    ''' fit on a page.
    ''' </summary>
    Private Sub pnlPreview_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles splContainerNormal.Resize
        Me.SyncPreviewScrollBar(SyncPreviewScrollBarTriggers.PreviewResized, 0)
    End Sub

    ''' <summary>
    ''' Opens the select dialog for a new blank entry at the target row. Cancelling leaves the list
    ''' as it was.
    ''' </summary>
    Private Sub lstOutputDataList_OutputDataAdd(ByVal sender As OutputDataSupport.OutputDataListView, ByVal e As OutputDataSupport.OutputDataListView.OutputDataChangeEventArgs) Handles lstOutputDataList.OutputDataAdd
        ' The new entry is created with the target row index so the dialog edits data tied to that
        ' row.
        Dim outData As OutputParallelData = OutputParallelData.CreateBlankOutputData(e.TargetRowIndex)

        ' The Using block disposes the dialog however the handler exits, including the early
        ' Return on cancel.
        Using outputDataAddForm As New OutputDataSelectForm(e.InsertIndex)
            outputDataAddForm.Owner = Me
            outputDataAddForm.ParentProcItemForm = Me
            outputDataAddForm.OutputData = outData
            outputDataAddForm.DataTypeMessageMap = sender.DataTypeMessageMap
            If outputDataAddForm.ShowDialog() <> Windows.Forms.DialogResult.OK Then
                Return
            End If
            ' 最終行削除
            sender.DeleteBlankData()
            'OutputDataAddFormの入力値の追加
            sender.AddOutputData(e.TargetRowIndex, outputDataAddForm.OutputData)
            '最終行追加
            sender.AddBlankData(Nothing)
        End Using
    End Sub

    ''' <summary>
    ''' Picks the edit dialog by the entry's data type. Any type not listed, such as the blank row,
    ''' opens nothing. The row is only updated when the dialog returns OK.
    ''' </summary>
    Private Sub lstOutputDataList_OutputDataEdit(ByVal sender As OutputDataSupport.OutputDataListView, ByVal e As OutputDataSupport.OutputDataListView.OutputDataChangeEventArgs) Handles lstOutputDataList.OutputDataEdit
        Select Case e.TargetOutputData.DataType
            Case OutputDataSupport.OutputData.DataTypes.SingleData
                Using outputDataEditForm As New OutputDataEditForm(e.InsertIndex)
                    outputDataEditForm.Owner = Me
                    outputDataEditForm.ParentProcItemForm = Me
                    outputDataEditForm.OutputData = e.TargetOutputData
                    outputDataEditForm.DataTypeMessageMap = sender.DataTypeMessageMap
                    If outputDataEditForm.ShowDialog() <> Windows.Forms.DialogResult.OK Then
                        Return
                    End If
                    sender.UpdateOutputData(e.TargetRowIndex, outputDataEditForm.OutputData)
                End Using
            Case OutputDataSupport.OutputData.DataTypes.JudgeData
                Using judgeDataEditForm As New OutputJudgeDataEditForm(e.InsertIndex)
                    judgeDataEditForm.Owner = Me
                    judgeDataEditForm.ParentProcItemForm = Me
                    judgeDataEditForm.OutputData = e.TargetOutputData
                    judgeDataEditForm.DataTypeMessageMap = sender.DataTypeMessageMap
                    If judgeDataEditForm.ShowDialog() <> Windows.Forms.DialogResult.OK Then
                        Return
                    End If
                    sender.UpdateOutputData(e.TargetRowIndex, judgeDataEditForm.OutputData)
                End Using
            ' Wrong entries reopen the same select dialog used for adding, with the existing entry
            ' instead of a new blank one.
            Case OutputDataSupport.OutputData.DataTypes.WrongData
                Using outputDataAddForm As New OutputDataSelectForm(e.InsertIndex)
                    outputDataAddForm.Owner = Me
                    outputDataAddForm.ParentProcItemForm = Me
                    outputDataAddForm.OutputData = e.TargetOutputData
                    outputDataAddForm.DataTypeMessageMap = sender.DataTypeMessageMap
                    If outputDataAddForm.ShowDialog() <> Windows.Forms.DialogResult.OK Then
                        Return
                    End If
                    sender.UpdateOutputData(e.TargetRowIndex, outputDataAddForm.OutputData)
                End Using
        End Select
    End Sub

    ''' <summary>
    ''' Rebuilds the whole list and preview whenever the list reports that its data changed.
    ''' </summary>
    Private Sub lstOutputDataList_OutputDataUpdate(ByVal sender As OutputDataSupport.OutputDataListView, ByVal e As OutputDataSupport.OutputDataListView.OutputDataChangeEventArgs) Handles lstOutputDataList.OutputDataUpdate
        UpdateTargetData()
    End Sub

    ''' <summary>
    ''' e.OutputData is the comma-separated value string that ShowPreview turns into rows.
    ''' </summary>
    Private Sub lstOutputDataList_PreviewDataUpdate(ByVal sender As OutputDataSupport.OutputDataListView, ByVal e As OutputDataSupport.OutputDataListView.PreviewDataUpdateEventArgs) Handles lstOutputDataList.PreviewDataUpdate
        Me.ShowPreview(e.OutputData)
    End Sub

    ''' <summary>
    ''' Mirrors the list's selection onto the preview row with the same index.
    ''' </summary>
    Private Sub lstOutputDataList_SelectedIndexChanged(ByVal sender As OutputDataSupport.OutputDataListView, ByVal e As OutputDataSupport.OutputDataListView.SelectedIndexChangedEventArgs) Handles lstOutputDataList.SelectedIndexChanged
        Me.SelectPreviewData(e.TargetRowIndex, e.TargetOutputData)
    End Sub

    '-------------------------------------------------------------------------------
    ' Private methods
    '-------------------------------------------------------------------------------

    Private Sub InitControl()

        ' The list view is created in code, not in the designer, and placed in the split
        ' container's first panel. Anchoring to all four sides makes it grow and shrink with that
        ' panel.
        Me.lstOutputDataList = New OutputDataListView()
        Me.splContainerNormal.Panel1.Controls.Add(Me.lstOutputDataList)
        Me.lstOutputDataList.Anchor = CType(((AnchorStyles.Top Or AnchorStyles.Bottom) _
                    Or AnchorStyles.Left) _
                    Or AnchorStyles.Right, AnchorStyles)
        Me.lstOutputDataList.Font = New Font("ＭＳ ゴシック", CType(10.0!, Single), FontStyle.Regular)

        Me.lstOutputDataList.Location = New Point(10, 10)
        Me.lstOutputDataList.Name = "lstOutputDataList"
        Me.lstOutputDataList.Size = New Size(1004, 440)
        Me.lstOutputDataList.TabIndex = 0
        ' The output type is set before InitControl(Me), which receives the form as its owner.
        Me.lstOutputDataList.OutputDataType = OutputDataListView.OutputTypes.OutputParallel
        Me.lstOutputDataList.InitControl(Me)
        'プレビューをクリアする。
        Me.lstParallelPreview.Items.Clear()
        ' listview style setting
        Common.SetListViewStyles(Me.lstParallelPreview, Common.ListViewStyles.MultiSelect Or Common.ListViewStyles.ColumChanging)

        ' Column titles and bit texts are fixed here, before any preview rows are built.
        SetMessage()

    End Sub

    ''' <summary>
    ''' Fills the list on first load, then removes the unused output numbers reported by
    ''' GetOutputDataList. When every slot is filled, that array stays Nothing.
    ''' </summary>
    Private Sub SetControlData()

        Dim deleteOutputNos() As Integer = Nothing
        Dim outputDatas As List(Of OutputData) = GetOutputDataList(deleteOutputNos)
        Me.lstOutputDataList.DispOutputDataList(outputDatas, True)
        Me.lstOutputDataList.AddBlankData(OutputParallelData.CreateBlankOutputData())
        Me.lstOutputDataList.DeleteOutputData(deleteOutputNos)

        ' Preview layout: column 0 is the row label, 1 to 16 are bits, 17 is decimal and 18 is
        ' hex. A width of -2 sizes a column to its header, and Math.Max then keeps each of these
        ' three at least 90 pixels wide.
        Me.lstParallelPreview.BeginUpdate()
        Me.lstParallelPreview.Columns(0).Width = -2
        Me.lstParallelPreview.Columns(17).Width = -2
        Me.lstParallelPreview.Columns(18).Width = -2
        Me.lstParallelPreview.Columns(0).Width = Math.Max(Me.lstParallelPreview.Columns(0).Width, 90)
        Me.lstParallelPreview.Columns(17).Width = Math.Max(Me.lstParallelPreview.Columns(17).Width, 90)
        Me.lstParallelPreview.Columns(18).Width = Math.Max(Me.lstParallelPreview.Columns(18).Width, 90)
        ' Column 19 is removed once, on load. Running this again would remove whatever column is
        ' then at that index.
        Me.lstParallelPreview.Columns.RemoveAt(19)
        Me.lstParallelPreview.EndUpdate()

        Me.SyncPreviewScrollBar(SyncPreviewScrollBarTriggers.OutputDataSeted, 0)

        Me.lstOutputDataList.CreatePreviewData()

    End Sub

    '-------------------------------------------------------------------------------
    ' テキスト確定処理
    '-------------------------------------------------------------------------------
    Private Sub SetMessage()
        ' GetText looks up display text by key; the bit texts replace the 0 and 1 digits in
        ' ShowPreview.
        m_strValueOutputNo = GetText("ListValueOutputNo")
        lstParallelPreview.Columns(0).Text = GetText("ListColumnOutputNo")
        m_BitOn = GetText("BitOn")
        m_BitOff = GetText("BitOff")
        lstParallelPreview.Columns(17).Text = GetText("DecValue")
        lstParallelPreview.Columns(18).Text = GetText("HexValue")
    End Sub

    ''' <summary>
    ''' Copies the preview list's scroll range and page size onto vsbPreview. When every row fits it
    ''' disables the bar and resets it to 0. Otherwise it moves the bar to the top or to the list's
    ''' current position, depending on the trigger.
    ''' </summary>
    Private Sub SyncPreviewScrollBar(ByVal trigger As SyncPreviewScrollBarTriggers, _
        Optional ByVal moveLineCount As Integer = 0)
        Dim scrollInfo As Win32.SCROLLINFO = Me.GetPreviewScrollBarInfo()
        ' When the page covers the whole range (nPage - 1 >= nMax), or there is no page, every row
        ' fits. Setting Maximum equal to Minimum leaves the bar nothing to scroll. For example, 10
        ' rows with a page of 10 gives nMax 9.
        If scrollInfo.nPage = 0 OrElse scrollInfo.nPage - 1 >= scrollInfo.nMax Then
            '--- scroll is not required
            vsbPreview.Enabled = False
            ' LargeChange still takes the page size, so this branch and the scrolling branch both
            ' follow the list's page.
            vsbPreview.Maximum = vsbPreview.Minimum
            vsbPreview.LargeChange = scrollInfo.nPage
            vsbPreview.Value = 0
            Me.m_intPreviousPreviewScrollPos = 0
            Return
        End If

        ' Reached only when the list has more rows than one page, for example 30 rows with a page
        ' of 10, giving nMax 29.
        If Not vsbPreview.Enabled Then
            vsbPreview.Enabled = True
        End If

        vsbPreview.Maximum = scrollInfo.nMax
        vsbPreview.LargeChange = scrollInfo.nPage

        Select Case trigger
            ' The flag is cleared around the change so the ValueChanged event raised by setting
            ' Value sends no scroll message.
            Case SyncPreviewScrollBarTriggers.OutputDataSeted
                Me.m_blnDoSyncScrollBar = False
                vsbPreview.Value = 0
                Me.m_intPreviousPreviewScrollPos = vsbPreview.Value
                Me.m_blnDoSyncScrollBar = True
            ' Used after EnsureVisible has already scrolled the list, so the bar only copies the
            ' list's current position. With the default moveLineCount of 0, no extra scroll is
            ' sent.
            Case SyncPreviewScrollBarTriggers.OutputDataSelected
                Me.m_blnDoSyncScrollBar = False
                vsbPreview.Value = scrollInfo.nPos
                Me.m_intPreviousPreviewScrollPos = vsbPreview.Value

                '--- scroll lstParallelPreview.
                If moveLineCount <> 0 Then
                    SendMessage(lstParallelPreview.Handle, &H1014, 0, moveLineCount * 16)
                End If
                Me.m_blnDoSyncScrollBar = True
        End Select
    End Sub

    ''' <summary>
    ''' Reads the vertical scroll state of the preview list into a fresh SCROLLINFO. The mask asks
    ''' for page, position, range and track position, which is what SyncPreviewScrollBar compares.
    ''' </summary>
    Private Function GetPreviewScrollBarInfo() As Win32.SCROLLINFO
        Const SIF_POS As Integer = &H4
        Const SIF_RANGE As Integer = &H1
        Const SIF_PAGE As Integer = &H2
        Const SIF_TRACKPOS As Integer = &H10
        Const SB_VERT As Integer = 1

        Dim scrollInfo As Win32.SCROLLINFO
        ' cbSize is the sum of the sizes Len reports for each field, giving the size of the
        ' structure passed to the API.
        scrollInfo.cbSize = Len(scrollInfo.cbSize) + Len(scrollInfo.fMask) + _
            Len(scrollInfo.nMin) + Len(scrollInfo.nMax) + Len(scrollInfo.nPage) + _
            Len(scrollInfo.nPos) + Len(scrollInfo.nTrackPos)
        scrollInfo.fMask = SIF_PAGE Or SIF_POS Or SIF_RANGE Or SIF_TRACKPOS
        ' Initialize is called before every read, directly ahead of the GetScrollInfo call.
        Win32.Initialize()
        Win32.GetScrollInfo(lstParallelPreview.Handle.ToInt64(), SB_VERT, scrollInfo)

        Return scrollInfo
    End Function

    ''' <summary>
    ''' プレビュー生成
    ''' </summary>
    ''' <param name="previewData"></param>
    ''' <remarks></remarks>
    Private Sub ShowPreview(ByVal previewData As String)
        ' Rebuilds the preview from a comma-separated string. It makes one row per value until the
        ' first value that is not numeric, then resets the scroll bar to the top.
        Dim tValue As Integer
        Dim DecValue As Integer
        Dim BitValueStr As String
        Dim HexValueStr As String

        ' A null or empty string leaves the preview empty with scrolling turned off.
        If String.IsNullOrEmpty(previewData) Then
            Me.lstParallelPreview.Items.Clear()
            Me.SyncPreviewScrollBar(SyncPreviewScrollBarTriggers.OutputDataSeted, 0)
            Return
        End If

        Dim valueStrings() As String = previewData.Split(","c)
        BitValueStr = ""

        Me.lstParallelPreview.Items.Clear()

        Dim colIndex As Integer = 0
        For Each valueString As String In valueStrings
            ' Parsing stops at the first value that is not numeric; rows already added stay.
            If Not IsNumeric(valueString) Then
                Exit For
            End If

            ' ビット表示するための処理
            tValue = Integer.Parse(valueString)
            ' Only the low 16 bits are shown as bits. For example, 5 becomes binary 101, padded to
            ' 0000000000000101. A negative value such as -1 becomes 65535, shown as 16 set bits.
            tValue = tValue And &HFFFF

            ' The unmasked value is kept for the hex column, so a value above 16 bits keeps its
            ' high digits there, although the bit columns drop them.
            DecValue = Integer.Parse(valueString)

            HexValueStr = Convert.ToString(tValue, 2)

            ' Padding fixes the width at 16 before the digits are swapped for the bit texts.
            ' Character 0 therefore lands in column 1 and holds the highest bit.
            BitValueStr = HexValueStr. _
                            PadLeft(16, "0"c). _
                            Replace("0", m_BitOff). _
                            Replace("1", m_BitOn)

            ' The decimal column shows the original text, and the hex column shows the unmasked
            ' value in lowercase, for example 255 as ff.
            Dim item() As String = {String.Format(Me.m_strValueOutputNo, colIndex + 1), _
                            BitValueStr(0), _
                            BitValueStr(1), _
                            BitValueStr(2), _
                            BitValueStr(3), _
                            BitValueStr(4), _
                            BitValueStr(5), _
                            BitValueStr(6), _
                            BitValueStr(7), _
                            BitValueStr(8), _
                            BitValueStr(9), _
                            BitValueStr(10), _
                            BitValueStr(11), _
                            BitValueStr(12), _
                            BitValueStr(13), _
                            BitValueStr(14), _
                            BitValueStr(15), _
                            valueString, _
                            Convert.ToString(DecValue, 16)}
            Me.lstParallelPreview.Items.Add(New ListViewItem(item))
            colIndex += 1
        Next

        ' New rows change the scroll range, so the bar is reset to the top after every rebuild.
        Me.SyncPreviewScrollBar(SyncPreviewScrollBarTriggers.OutputDataSeted, 0)

    End Sub

    ''' <summary>
    ''' Selects the preview row matching the list row. Nothing, blank and wrong entries clear the
    ''' preview selection. A row index past the end of the preview leaves the selection unchanged.
    ''' </summary>
    Private Sub SelectPreviewData(ByVal rowIndex As Integer, ByVal outputData As OutputData)
        If outputData Is Nothing _
            OrElse outputData.DataType = OutputDataSupport.OutputData.DataTypes.BlankData _
            OrElse outputData.DataType = OutputDataSupport.OutputData.DataTypes.WrongData Then

            Me.PreviewListSelectionClear()
            Return
        End If

        If Me.lstParallelPreview.Items.Count > rowIndex Then
            Me.PreviewListSelectionClear()
            ' Earlier selections are cleared first, since the preview list allows multiple
            ' selection, leaving exactly this one row selected.
            Me.lstParallelPreview.Items(rowIndex).Selected = True
            ' EnsureVisible can scroll the list itself, which is why the bar is then synced to the
            ' list's position and not the other way round.
            Me.lstParallelPreview.EnsureVisible(rowIndex)

            Me.SyncPreviewScrollBar(SyncPreviewScrollBarTriggers.OutputDataSelected, 0)
        End If
    End Sub

    Private Sub PreviewListSelectionClear()
        For Each item As ListViewItem In Me.lstParallelPreview.Items
            item.Selected = False
        Next
    End Sub

    '-------------------------------------------------------------------------------
    '出力データ一覧取得
    '-------------------------------------------------------------------------------
    Private Function GetOutputDataList(ByRef deleteOutputNos() As Integer) As List(Of OutputData)
        ' Reads output strings and titles from numbered unit data slots and pairs each entry with
        ' its field from the comma-separated wrong-data string. Numbers past the last filled slot
        ' are returned through deleteOutputNos.
        Dim outData As New List(Of OutputData)
        Dim tmpDeleteOutputNos As New List(Of Integer)
        ' Stays Nothing when no slot is empty, so callers must accept Nothing.
        deleteOutputNos = Nothing

        '採番区分更新後のビット文字列作成
        Me.set_UnitDataS("createOutputBitString", 1)

        '誤動作時データの取得
        Dim valueStr As String
        ' This read comes after the bit-string request above, so the order of the two calls is
        ' kept.
        valueStr = get_UnitDataS("wrongDataString")
        'カンマ区切りの出力情報(値)を配列に格納
        Dim wrongData As String() = valueStr.Split(","c)   '//Modified at VER.1.1.0

        Dim isExistDeleteOutputNo As Boolean = False
        ' Up to 1024 slots are read, keyed "output000" to "output1023". The first empty slot ends
        ' the list, and it and every later number are returned as deleted. With 3 outputs, that is
        ' 3 to 1023.
        For intCnt As Integer = 0 To &H3FF
            Dim strOutput As String = get_UnitDataS("output" + intCnt.ToString("D3"))
            Dim strTitle As String = get_UnitDataS("title" + intCnt.ToString("D3"))
            If String.IsNullOrEmpty(strOutput) = True Then
                For lngNo As Integer = intCnt To &H3FF
                    tmpDeleteOutputNos.Add(lngNo)
                Next
                Exit For
            End If
            ' Each output number is used both as the entry's number and as the index into the
            ' wrong-data fields, so field n belongs to output n.
            outData.Add(New OutputParallelData(intCnt, strOutput, strTitle, wrongData(intCnt)))     '//Modified at VER.1.1.0

        Next

        ' Stays Nothing when all 1024 slots are filled.
        If tmpDeleteOutputNos.Count > 0 Then
            deleteOutputNos = tmpDeleteOutputNos.ToArray()
        End If

        Return outData
    End Function

End Class
