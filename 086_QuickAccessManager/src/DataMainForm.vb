''' <summary>
''' Dialog that edits up to COUNT_ACCESS_MAX quick-access entries, each made of an identifier, a
''' destination directory and a display name, kept in the QuickAccess section of an INI file as key
''' = "directory,name". On load it resolves the INI path (a local data folder, or a temp-folder path
''' when remote operation is detected), reads the section into m_clsListAccessDataList and fills the
''' list view. The add, edit, delete and move buttons change only that in-memory list and redraw
''' through DispOutputDataList, which also restores the row kept in listSelectedNo and refreshes the
''' button states. OK compares the list with a fresh read of the file and, if they differ, deletes
''' the section and writes every entry back; in remote mode each INI access downloads the file to a
''' temporary copy, works on it and uploads it again.
''' </summary>
Public Class DataMainForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

    ''' <summary>
    ''' Index passed to GetWindowLong/SetWindowLong to read and write the list view's window style.
    ''' </summary>
    Private Const GWL_STYLE As Integer = -16

    'テストモードn
    Private Shared m_isRemote As Boolean = False

    'List
    Private m_clsListAccessDataList As List(Of AccessData) = Nothing

    'APData
    Private m_setAccessData As AccessData

    '------iniファイル-------
    'フォルダ名
    Private Const INI_FILE_FOLDER = "CommonData"
    'Iniファイル名
    Private Const INI_FILE_NAME As String = "CommonSetting.ini"
    'Iniファイル名（受信用）
    Private Const INI_FILE_SAV_NAME As String = "CommonSetting.sav"
    ''' <summary>
    ''' Section under which every entry is stored; OK deletes this whole section before rewriting
    ''' it.
    ''' </summary>
    Public Const PRARAMETER As String = "QuickAccess"
    ''' <summary>
    ''' Nothing until SetControlData runs during FormLoad, so the profile helpers must not be called
    ''' before that.
    ''' </summary>
    Private IniFileNamePath As String = Nothing
    ''' <summary>
    ''' Companion .sav file in the same folder; OK deletes it whenever it exists, whether or not
    ''' anything was written.
    ''' </summary>
    Private IniFileNamePathSav As String = Nothing

    ''' <summary>
    ''' Row to reselect after each redraw. Updated by row selection and by ShiftAccessData;
    ''' DispOutputDataList lowers it by one when it points past the last row.
    ''' </summary>
    Private listSelectedNo As Integer = 0

#Region "定数"
    ''' <summary>
    ''' Add is refused once the list holds this many entries: with 10 entries Count() &gt; 9 is
    ''' true.
    ''' </summary>
    Public Const COUNT_ACCESS_MAX As Integer = 10
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Error-display constructor: shows errStr in a warning dialog owned by this form right after
    ''' initialisation, before the form itself is shown.
    ''' </summary>
    Public Sub New(ByVal errStr As String)
        InitializeComponent()
        Me.TopMost = True
        'メッセージ切り替え
        MessageMgr.SetLanguage("QuickAccessManager")
        'エラーメッセージを表示する
        MessageMgr.ShowWarnningDialog(Me, "ErrorLine", errStr)
    End Sub

#Region "CreateParams"
    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        <Security.Permissions.SecurityPermission(Security.Permissions.SecurityAction.Demand, _
                                                 Flags:=Security.Permissions.SecurityPermissionFlag.UnmanagedCode)> _
        Get
            Dim cp As System.Windows.Forms.CreateParams = MyBase.CreateParams
            ' Sets bit &H200 in the window class style on top of whatever the base form requests;
            ' the other creation parameters pass through unchanged.
            cp.ClassStyle = cp.ClassStyle Or &H200
            Return cp
        End Get
    End Property
#End Region
#Region "設定取得"
#Region "GetDataPath"
    ''' <summary>
    ''' Native export returning a pointer to a UTF-16 path for the given folder kind; GetDataPath
    ''' turns it into a managed String.
    ''' </summary>
    Private Declare Unicode Function _GetDataPath Lib "FZ-SharedData.dll" Alias "GetDataPath" (ByVal kind As Integer) As IntPtr
    '''<summary>
    '''データ保存パス取得
    '''</summary>
    '''<param name="kind">取得するフォルダの種類</param>
    '''<return>取得したフォルダパス</return>
    Public Shared Function GetDataPath(ByVal kind As Integer) As String
        Return System.Runtime.InteropServices.Marshal.PtrToStringUni(_GetDataPath(kind))
    End Function
#End Region
#End Region
#Region "イベント"
#Region "フォームロード"
    ''' <summary>
    ''' フォームロード
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub FormLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Parsed as m_isRemote = (IsRemoteOperation() = 1), so only a return of exactly 1 selects
        ' remote mode. The flag is Shared by every instance of this form and must be set before
        ' SetControlData chooses the INI folder.
        m_isRemote = IsRemoteOperation() = 1

        'コントロールの初期化
        InitControl()

        '画面表示用データを設定する
        SetControlData()
    End Sub
#End Region
#Region "OKボタン"
    ''' <summary>
    ''' OKボタン
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnOk_Click(sender As Object, e As System.EventArgs) Handles btnOk.Click

        Try

            ' Re-read with dropEmptyPath False so entries with an empty directory are kept. If the
            ' file has such entries, the displayed list (read with them dropped) is shorter, the
            ' comparison fails and the rewrite below removes them from the file.
            Dim retList As List(Of AccessData) = GetAccessDataList(False)

            ' No change: close without writing. Exit Sub still runs the Finally block, so the .sav
            ' file is deleted on this path too. A failed read (Nothing) skips the comparison and
            ' forces a full rewrite.
            If retList IsNot Nothing AndAlso CmpAccessDataList(retList, m_clsListAccessDataList) = True Then
                Me.Close()
                Exit Sub
            End If

            ' The whole section is removed first so entries deleted or renamed in the dialog do
            ' not remain; if this fails nothing is written and the form stays open.
            If DeleteProfileDataEx(IniFileNamePath, PRARAMETER, m_isRemote) <> 0 Then
                MessageMgr.ShowWarnningDialog(Me, "IniFileErr", "InputErr")
                Exit Sub
            End If

            ' Entries are written in list order, as shown in the view; each value is
            ' "directory,name", e.g. C:\Work and Docs give C:\Work,Docs.
            For Each entry In m_clsListAccessDataList
                Dim strSetKey As String = Nothing
                Dim strSetData As String = Nothing
                strSetKey = entry.NameIdent
                strSetData = entry.DestinationDirectory & "," & entry.DispName
                ' A non-zero result shows the I/O warning and leaves the handler at once. Entries
                ' after this one stay unwritten, and no closing message is shown.
                If SetProfileDataEx(IniFileNamePath, PRARAMETER, strSetKey, strSetData, m_isRemote) <> 0 Then
                    MessageMgr.ShowWarnningDialog(Me, "IniFileErr", "InputErr")
                    Exit Sub
                End If
            Next

        Catch ex As Exception
            'ファイルI/Oエラー
            MessageMgr.ShowWarnningDialog(Me, "IniFileErr", "InputErr")
        Finally
            ' Runs on every exit from the Try, including the early close and the failure exits.
            If System.IO.File.Exists(IniFileNamePathSav) Then
                Microsoft.VisualBasic.FileIO.FileSystem.DeleteFile(IniFileNamePathSav)
            End If
        End Try

        ' Reached after all entries were written and also after the Catch has shown its warning,
        ' since the Catch does not leave the handler.
        MessageMgr.ShowWarnningDialog(Me, "FormEndMsg", "Title")
        Me.Close()

    End Sub
#End Region
#Region "キャンセルボタン"
    ''' <summary>
    ''' キャンセルボタン
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnCancel_Click(sender As Object, e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
#End Region
#Region "「+」ボタン"
    ''' <summary>
    ''' 「+」ボタン
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ToolStripBtnInsert_Click(sender As Object, e As System.EventArgs) Handles ToolStripBtnInsert.Click

        ' Count() > 9, meaning 10 or more entries, blocks adding.
        If m_clsListAccessDataList.Count() > (COUNT_ACCESS_MAX - 1) Then
            MessageMgr.ShowWarnningDialog(Me, "AccessAddErrMsg", "AddOverErr")
            Exit Sub
        End If

        Try
            ' The dialog receives the current count and the live list through
            ' EditListAccessDataList.
            Using frm As addAccessPoint = New addAccessPoint(m_clsListAccessDataList.Count())
                frm.Text = MessageMgr.GetText("AccessDataAdd")
                frm.EditListAccessDataList = m_clsListAccessDataList

                If frm.ShowDialog(Me) <> DialogResult.OK Then
                    Exit Sub
                Else
                    Dim retIdent As String = frm.EditNameIdent
                    Dim retPass As String = frm.EdiEditDestinationDirectory
                    Dim retDisp As String = frm.EditDispName

                    ' The new entry is appended to a copy, which DispOutputDataList then adopts as
                    ' the stored list.
                    Dim dataList As List(Of AccessData) = New List(Of AccessData)(m_clsListAccessDataList)

                    dataList.Add(New AccessData(retIdent, retPass, retDisp))

                    DispOutputDataList(dataList)

                End If
            End Using

        Catch ex As Exception

        End Try

    End Sub
#End Region
#Region "編集ボタン"
    ''' <summary>
    ''' 編集ボタン
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ToolStripBtnEdit_Click(sender As Object, e As System.EventArgs) Handles ToolStripBtnEdit.Click

        Try
            Dim retObj As AccessData
            ' SelectedIndices(0) throws when no row is selected; the empty Catch then makes the
            ' click do nothing. The same holds for the delete and move buttons.
            Dim nowIdx As Integer = Me.lstAccessData.SelectedIndices(0)

            retObj = m_clsListAccessDataList.Item(nowIdx)

            ' The dialog receives the row index along with the current values and the live list.
            Using frm As addAccessPoint = New addAccessPoint(nowIdx)
                frm.Text = MessageMgr.GetText("AccessDataEdit")

                frm.EditNameIdent = retObj.NameIdent
                frm.EdiEditDestinationDirectory = retObj.DestinationDirectory
                frm.EditDispName = retObj.DispName
                frm.EditListAccessDataList = m_clsListAccessDataList

                If frm.ShowDialog() <> DialogResult.OK Then
                    Exit Sub
                Else
                    ' The existing object is edited in place, so list order and row position are
                    ' kept; DispAccessDataList then redraws from a copy.
                    m_clsListAccessDataList.Item(nowIdx).NameIdent = frm.EditNameIdent
                    m_clsListAccessDataList.Item(nowIdx).DestinationDirectory = frm.EdiEditDestinationDirectory
                    m_clsListAccessDataList.Item(nowIdx).DispName = frm.EditDispName

                    DispAccessDataList()
                End If
            End Using

        Catch ex As Exception

        End Try

    End Sub
#End Region
#Region "削除ボタン"
    ''' <summary>
    ''' 削除ボタン
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ToolStripBtnDelete_Click(sender As Object, e As System.EventArgs) Handles ToolStripBtnDelete.Click

        Try
            Dim delIdx As Integer = Me.lstAccessData.SelectedIndices(0)
            Dim result As DialogResult

            result = MessageMgr.ShowConfirmDialog(Me, "DeleteConfirm", "AccessDelete")

            If result = Windows.Forms.DialogResult.Yes Then
                Dim retObj As AccessData = m_clsListAccessDataList.Item(delIdx)
                ' Removes the first entry whose NameIdent equals the selected one's, which is the
                ' selected row only when identifiers are unique.
                For Each entry In m_clsListAccessDataList
                    If entry.NameIdent = retObj.NameIdent Then
                        m_clsListAccessDataList.Remove(entry)
                        ' Leaving the loop right after Remove keeps the For Each from continuing
                        ' over a modified list, which would throw.
                        Exit For
                    End If
                Next

                ' If the last row was deleted, DispOutputDataList moves listSelectedNo back by
                ' one: with 3 rows and row 2 deleted, row 1 is selected.
                DispAccessDataList()
            End If

        Catch ex As Exception

        End Try

    End Sub
#End Region
#Region "上矢印ボタン"
    ''' <summary>
    ''' 上矢印ボタン
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ToolStripBtnUp_Click(sender As Object, e As System.EventArgs) Handles ToolStripBtnUp.Click
        Try
            Dim destNo As Integer = Me.lstAccessData.SelectedIndices(0)
            ' Swaps with the row above; on row 0 the target is -1 and ShiftAccessData returns
            ' without change.
            ShiftAccessData(destNo, (destNo - 1))
            DispAccessDataList()
        Catch ex As Exception
        End Try

    End Sub
#End Region
#Region "下矢印ボタン"
    ''' <summary>
    ''' 下矢印ボタン
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ToolStripBtnDown_Click(sender As Object, e As System.EventArgs) Handles ToolStripBtnDown.Click

        Try
            Dim destNo As Integer = Me.lstAccessData.SelectedIndices(0)
            ' Swaps with the row below; on the last row the target is out of range and nothing
            ' moves.
            ShiftAccessData(destNo, (destNo + 1))
            DispAccessDataList()
        Catch ex As Exception
        End Try


    End Sub
#End Region

    ''' <summary>
    ''' 一覧選択された値が変わったとき
    ''' </summary>
    ''' <param name="sender">イベントの発生源</param>
    ''' <param name="e">イベントの状態を含む</param>
    ''' <remarks></remarks>
    Private Sub lstAcceccChgSelect(sender As Object, e As EventArgs) Handles lstAccessData.SelectedIndexChanged

        ' Only a non-empty selection updates listSelectedNo, so clearing the view during a redraw
        ' keeps the remembered index.
        If lstAccessData.SelectedItems.Count > 0 Then
            Dim selectNo As Integer = Me.lstAccessData.SelectedIndices(0)

            listSelectedNo = selectNo
            SetListBtnSet()

        End If

    End Sub

#End Region

#Region "コントロール設定"
#Region "コントロールの初期化"
    ''' <summary>
    ''' コントロールの初期化
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitControl()

        'リストビューのカラム長
        Dim lstColSize() As Integer = New Integer() {100, 350, -2}
        ' Minimum widths applied after each assignment. The loop runs over lstColSize, so the list
        ' view must have at least three columns.
        Dim lstColMinSize() As Integer = New Integer() {100, 100, 100}

        lstAccessData.Items.Clear()

        '内部処理データをクリアする
        If m_clsListAccessDataList IsNot Nothing Then
            ' The in-memory list is emptied at every init; SetControlData then replaces it.
            m_clsListAccessDataList.Clear()
        End If

        ' The language is set before any text lookup, so captions and tooltips come from the
        ' QuickAccessManager messages.
        SetMessage()

        If lstColMinSize Is Nothing = False Then
            If lstColMinSize.Length > 0 Then
                For icolSetIdx As Integer = 0 To lstColSize.Length - 1
                    lstAccessData.Columns(icolSetIdx).Width = lstColSize(icolSetIdx)
                    ' The minimum is applied to the value read back from Width after the
                    ' assignment.
                    lstAccessData.Columns(icolSetIdx).Width = Math.Max(lstAccessData.Columns(icolSetIdx).Width, lstColMinSize(icolSetIdx))
                Next
            End If
        End If

    End Sub
#End Region
#Region "メッセージ設定"
    ''' <summary>
    ''' メッセージ設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetMessage()
        'メッセージ切り替え
        MessageMgr.SetLanguage("QuickAccessManager")
        Me.Text = MessageMgr.GetText("Title")
        lstAccessData.Columns(0).Text = MessageMgr.GetText("DataIdent")
        lstAccessData.Columns(1).Text = MessageMgr.GetText("AbsPass")
        lstAccessData.Columns(2).Text = MessageMgr.GetText("DataName")
        ToolStripBtnInsert.ToolTipText = MessageMgr.GetText("ButtonAdd")
        ToolStripBtnDelete.ToolTipText = MessageMgr.GetText("ButtonDelete")
        ToolStripBtnEdit.ToolTipText = MessageMgr.GetText("ButtonEdit")
        ToolStripBtnUp.ToolTipText = MessageMgr.GetText("MoveUp")
        ToolStripBtnDown.ToolTipText = MessageMgr.GetText("MoveDown")
        btnOk.Text = MessageMgr.GetText("OK")
        btnCancel.Text = MessageMgr.GetText("Cancel")
    End Sub
#End Region
#Region "コントロールに設定値を設定する"
    ''' <summary>
    ''' コントロールに設定値を設定する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetControlData()

        '設定を取得する
        Dim fileWork As String = Nothing
        'Cドライブならdll実行
        If m_isRemote Then
            ' Remote mode uses the FZ temp folder; unlike the local case, the folder is not
            ' created here.
            fileWork = System.IO.Path.Combine(FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.FZPATH_TFOL), INI_FILE_FOLDER)
        Else
            ' Local mode: data folder of kind 3 plus CommonData, created if missing so later
            ' writes have a target.
            fileWork = System.IO.Path.Combine(GetDataPath(3), INI_FILE_FOLDER)
            If System.IO.Directory.Exists(fileWork) = False Then
                System.IO.Directory.CreateDirectory(fileWork)
            End If
        End If
        IniFileNamePath = System.IO.Path.Combine(fileWork, INI_FILE_NAME)
        IniFileNamePathSav = System.IO.Path.Combine(fileWork, INI_FILE_SAV_NAME)

        ' The display read drops entries whose directory is empty.
        Dim gpList As List(Of AccessData) = GetAccessDataList(True)
        ' On a failed read OK is disabled, so the empty list shown here can never be written over
        ' the unreadable file.
        If gpList Is Nothing Then
            MessageMgr.ShowWarnningDialog(Me, "IniFileErr", "InputErr")
            btnOk.Enabled = False
            gpList = New List(Of AccessData)
        End If

        ' styleSet True is passed only on the first fill; DispOutputDataList does not read it.
        DispOutputDataList(gpList, True)

    End Sub
#End Region
#Region "リストをクリアして再設定"
    ''' <summary>
    ''' 一覧にデータ設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DispAccessDataList()

        ' A copy is needed because DispOutputDataList clears the current list before adopting the
        ' one passed; handing it m_clsListAccessDataList itself would leave the list empty.
        Dim outList As List(Of AccessData) = New List(Of AccessData)(m_clsListAccessDataList)

        DispOutputDataList(outList)

    End Sub
#End Region
#Region "出力"
    ''' <summary>
    ''' 一覧にデータ設定
    ''' </summary>
    ''' <param name="dataList"></param>
    ''' <remarks></remarks>
    Private Sub DispOutputDataList(ByVal dataList As List(Of AccessData), Optional ByVal styleSet As Boolean = False)

        Dim writeStr() As String = Nothing

        ' A Nothing argument keeps the current list and only redraws it.
        If dataList IsNot Nothing Then
            If m_clsListAccessDataList IsNot Nothing Then
                ' The previous list is cleared before being replaced, so callers must pass a
                ' different List object or this Clear empties the data they meant to show.
                m_clsListAccessDataList.Clear()
                m_clsListAccessDataList = Nothing
            End If
            m_clsListAccessDataList = dataList
        End If

        If m_clsListAccessDataList Is Nothing Then
            Exit Sub
        End If

        lstAccessData.Items.Clear()

        For Each retObj In m_clsListAccessDataList

            writeStr = New String() {retObj.NameIdent, retObj.DestinationDirectory, retObj.DispName}

            Dim listItem As ListViewItem = lstAccessData.Items.Add(New ListViewItem(writeStr))

        Next

        If lstAccessData.Items.Count > 0 Then
            ' Only one step back: this covers a selection one past the end after the last row was
            ' deleted.
            If lstAccessData.Items.Count - 1 < listSelectedNo Then
                listSelectedNo = listSelectedNo - 1
            End If
            ' Selecting the row raises SelectedIndexChanged, which stores the same index and
            ' refreshes the buttons.
            lstAccessData.Items(listSelectedNo).Selected = True
        End If

        ' Also needed for an empty list, where no selection event occurs.
        SetListBtnSet()

        'グリッドの設定
        SetListViewStyles(ListViewStyles.GridLines Or ListViewStyles.SingleSelect Or ListViewStyles.HideSelection)

    End Sub
#End Region

#End Region

    ''' <summary>
    ''' 設定データのリストを取得する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetAccessDataList(ByVal dropEmptyPath As Boolean) As List(Of AccessData)

        ' Entries already parsed are returned even if a later one throws, since the empty Catch
        ' falls through to Return retList.
        Dim retList As New List(Of AccessData)

        Dim keyList As New ArrayList
        Dim dataList As New ArrayList
        Dim dataCount As Integer = 0

        Try

            ' A failed read returns Nothing.
            If GetProfileDataEx(IniFileNamePath, PRARAMETER, keyList, dataList, dataCount, m_isRemote) <> 0 Then
                ' Callers treat Nothing, unlike an empty list, as a read failure.
                Return Nothing
            End If

            ' Both keyList and dataList are indexed by dataCount, so the count from the read must
            ' not exceed either list.
            For iLineIdx As Integer = 0 To dataCount - 1

                Dim retIdent As String = Nothing
                Dim retPass As String = Nothing
                Dim retDisp As String = ""


                '識別名
                retIdent = keyList(iLineIdx)

                Dim retData As Object = dataList(iLineIdx)

                ' Only the first two comma-separated fields are used: "C:\Work,Docs,old" gives
                ' directory C:\Work and name Docs; a value without a comma gives an empty name.
                Dim strList() As String = Split(retData, ",")

                retPass = strList(0)
                ' With dropEmptyPath True (display), entries with an empty path are dropped. With
                ' False (comparison at OK) they are kept.
                If retPass = "" And dropEmptyPath = True Then
                    Continue For
                End If

                '行データ取得

                If strList.Length > 1 Then
                    retDisp = strList(1)
                End If

                retList.Add(New AccessData(retIdent, retPass, retDisp))

            Next

        Catch ex As Exception

        End Try
        Return retList

    End Function

    ''' <summary>
    ''' リストの入れ替え
    ''' </summary>
    ''' <param name="srcIndex"></param>
    ''' <param name="destIndex"></param>
    ''' <remarks></remarks>
    Private Sub ShiftAccessData(ByVal srcIndex As Integer, ByVal destIndex As Integer)

        ' Bounds are checked against the list view's row count, so the view must have been filled
        ' from m_clsListAccessDataList for the indices to match.
        If srcIndex < 0 OrElse srcIndex > (lstAccessData.Items.Count - 1) Then
            Exit Sub
        End If

        If destIndex < 0 OrElse destIndex > (lstAccessData.Items.Count - 1) Then
            Exit Sub
        End If

        If srcIndex = destIndex Then
            Exit Sub
        End If

        '移動元退避
        Dim srcAccessData As AccessData = New AccessData(m_clsListAccessDataList.Item(srcIndex).NameIdent, m_clsListAccessDataList.Item(srcIndex).DestinationDirectory, m_clsListAccessDataList.Item(srcIndex).DispName)

        ' Both entries are copied into new objects before any field is overwritten; copying fields
        ' directly would lose the source values. Field values are exchanged, so the AccessData
        ' objects keep their list positions.
        Dim destAccessdata As AccessData = New AccessData(m_clsListAccessDataList.Item(destIndex).NameIdent, m_clsListAccessDataList.Item(destIndex).DestinationDirectory, m_clsListAccessDataList.Item(destIndex).DispName)

        m_clsListAccessDataList.Item(srcIndex).NameIdent = destAccessdata.NameIdent
        m_clsListAccessDataList.Item(srcIndex).DispName = destAccessdata.DispName
        m_clsListAccessDataList.Item(srcIndex).DestinationDirectory = destAccessdata.DestinationDirectory

        m_clsListAccessDataList.Item(destIndex).NameIdent = srcAccessData.NameIdent
        m_clsListAccessDataList.Item(destIndex).DispName = srcAccessData.DispName
        m_clsListAccessDataList.Item(destIndex).DestinationDirectory = srcAccessData.DestinationDirectory

        If lstAccessData.Items.Count > destIndex Then
            ' Keeps the moved entry selected after the redraw: moving row 2 up sets listSelectedNo
            ' to 1.
            listSelectedNo = destIndex
        End If

    End Sub

    ''' <summary>
    ''' Native style read and write imported from Win32API.dll under the Win32 entry-point names;
    ''' used only by SetListViewStyles.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("Win32API.dll", EntryPoint:="GetWindowLong")> _
    Public Shared Function GetWindowLong(ByVal hWnd As IntPtr, ByVal nIndex As Integer) As IntPtr
    End Function

    <System.Runtime.InteropServices.DllImport("Win32API.dll", EntryPoint:="SetWindowLong")> _
    Public Shared Function SetWindowLong(ByVal hWnd As IntPtr, ByVal nIndex As Integer, ByVal dwNewLong As IntPtr) As IntPtr
    End Function

    ''' <summary>
    ''' ListViewの各スタイルを設定する
    ''' </summary>
    ''' <param name="enableStyles">設定したいスタイル（複数指定したい場合は、Or で繋げる）</param>
    ''' <remarks></remarks>
    Private Sub SetListViewStyles(ByVal enableStyles As ListViewStyles)

        ' Current native style of the list view; the bits below are OR-ed in only if missing, and
        ' every other bit is written back unchanged.
        Dim dwStyle As Integer = CType(GetWindowLong(Me.lstAccessData.Handle, GWL_STYLE), Integer)

        If (enableStyles And ListViewStyles.GridLines) = ListViewStyles.GridLines Then
            ' Grid lines go through the managed property instead of the native style.
            lstAccessData.GridLines = True
        End If

        If (enableStyles And ListViewStyles.SingleSelect) = ListViewStyles.SingleSelect AndAlso (dwStyle And ListViewStyles.SingleSelect) <> ListViewStyles.SingleSelect Then
            dwStyle = dwStyle Or ListViewStyles.SingleSelect
        End If

        If (enableStyles And ListViewStyles.HideSelection) = ListViewStyles.HideSelection AndAlso (dwStyle And ListViewStyles.HideSelection) <> ListViewStyles.HideSelection Then
            dwStyle = dwStyle Or ListViewStyles.HideSelection
        End If

        ' Called after every redraw, so the styles are reapplied each time the list changes.
        SetWindowLong(lstAccessData.Handle, GWL_STYLE, CType(dwStyle, IntPtr))

    End Sub

    ''' <summary>
    ''' Windows APIの定数と、列挙体
    ''' </summary>
    ''' <remarks></remarks>
    <Flags()> _
    Private Enum ListViewStyles
        ''' <summary>グリッドを表示する</summary>
        GridLines = &H1
        ''' <summary>単一選択のスタイル</summary>
        SingleSelect = &H4
        ''' <summary>他のコントロールにフォーカスが移動しても、選択状態を表示する（無指定：フォーカスがあるときのみ選択状態を表示する）</summary>
        HideSelection = &H8
    End Enum

    ''' <summary>
    ''' ボタンの制御
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetListBtnSet()

        ' Button states follow the row count and listSelectedNo: with 3 rows and row 2 selected,
        ' Up is enabled and Down disabled; with one row both moves are off.
        If lstAccessData.Items.Count > 0 Then

            ToolStripBtnEdit.Enabled = True
            ToolStripBtnDelete.Enabled = True

            If lstAccessData.Items.Count() > 1 Then
                If Me.listSelectedNo = 0 Then
                    Me.ToolStripBtnUp.Enabled = False
                Else
                    Me.ToolStripBtnUp.Enabled = True
                End If

                If Me.listSelectedNo >= (lstAccessData.Items.Count - 1) Then
                    Me.ToolStripBtnDown.Enabled = False
                Else
                    Me.ToolStripBtnDown.Enabled = True
                End If
            Else
                ToolStripBtnUp.Enabled = False
                ToolStripBtnDown.Enabled = False
            End If
        Else
            ToolStripBtnEdit.Enabled = False
            ToolStripBtnDelete.Enabled = False
            ToolStripBtnUp.Enabled = False
            ToolStripBtnDown.Enabled = False
        End If

    End Sub

#Region "ProfileData"
    Public Function SetProfileDataEx(ByVal fileName As String,
                                     ByVal section As String,
                                     ByVal key As String,
                                     ByVal data As String,
                                     Optional ByVal isRemote As Boolean = False) As Integer

        Dim filePath As String = fileName
        ' Nothing assigned to an Integer is 0, so in local mode, or when the remote file does not
        ' exist yet, the INI call below still runs.
        Dim retVal As Integer = Nothing

        If isRemote Then
            ' Remote mode works on a new empty temporary file; if the remote file is missing, the
            ' write starts from that empty file and the upload creates the remote copy.
            filePath = System.IO.Path.GetTempFileName()
        End If

        Try
            If isRemote AndAlso FZ_FormBase.FZ_FormBase.IsExistFile(fileName) <> 0 Then
                retVal = FZ_FormBase.FZ_FormBase.GetFile(fileName, filePath)
            End If

            If retVal = 0 Then
                retVal = FZ_FormBase.FZ_FormBase.SetProfileData(filePath, section, key, data)
            End If

            ' Uploads only after a successful write, so a failed write leaves the remote file
            ' untouched.
            If isRemote AndAlso retVal = 0 Then
                retVal = FZ_FormBase.FZ_FormBase.PutFile(filePath, fileName)
            End If

            Return retVal
        Catch ex As Exception
            Return -1
        Finally
            ' The temporary copy is deleted on every path, including exceptions, which are
            ' reported as -1.
            If isRemote AndAlso System.IO.File.Exists(filePath) Then
                System.IO.File.Delete(filePath)
            End If
        End Try

    End Function

    Public Function GetProfileDataEx(ByVal fileName As String,
                         ByVal section As String,
                         ByRef keyList As ArrayList,
                         ByRef dataList As ArrayList,
                         ByRef count As Integer,
                         Optional ByVal isRemote As Boolean = False) As Integer

        Dim filePath As String = fileName
        Dim retVal As Integer = Nothing

        If isRemote Then
            filePath = System.IO.Path.GetTempFileName()
        End If

        Try
            ' Same download-then-work pattern as SetProfileDataEx, without an upload since nothing
            ' changes; a missing remote file is read as the empty temporary file.
            If isRemote AndAlso FZ_FormBase.FZ_FormBase.IsExistFile(fileName) <> 0 Then
                retVal = FZ_FormBase.FZ_FormBase.GetFile(fileName, filePath)
            End If

            If retVal = 0 Then
                retVal = FZ_FormBase.FZ_FormBase.GetProfileData(filePath, section, keyList, dataList, count)
            End If

            Return retVal
        Catch ex As Exception
            Return -1
        Finally
            If isRemote AndAlso System.IO.File.Exists(filePath) Then
                System.IO.File.Delete(filePath)
            End If
        End Try

    End Function

    Public Function DeleteProfileDataEx(ByVal fileName As String,
                                        ByVal section As String,
                                        Optional ByVal isRemote As Boolean = False) As Integer

        Dim filePath As String = fileName
        Dim retVal As Integer = Nothing

        If isRemote Then
            filePath = System.IO.Path.GetTempFileName()
        End If

        Try
            If isRemote AndAlso FZ_FormBase.FZ_FormBase.IsExistFile(fileName) <> 0 Then
                retVal = FZ_FormBase.FZ_FormBase.GetFile(fileName, filePath)
            End If

            If retVal = 0 Then
                ' Removes the whole section from the local or temporary file; in remote mode the
                ' upload below then replaces the remote file.
                retVal = FZ_FormBase.FZ_FormBase.DeleteProfileData(filePath, section, 0)
            End If

            If isRemote AndAlso retVal = 0 Then
                retVal = FZ_FormBase.FZ_FormBase.PutFile(filePath, fileName)
            End If

            Return retVal
        Catch ex As Exception
            Return -1
        Finally
            If isRemote AndAlso System.IO.File.Exists(filePath) Then
                System.IO.File.Delete(filePath)
            End If
        End Try

    End Function

#End Region
    Private Function CmpAccessDataList(para1 As List(Of AccessData), para2 As List(Of AccessData)) As Boolean
        Dim ret As Boolean = True

        ' The same object counts as equal. Otherwise the lists are equal only with the same count
        ' and, at each index, the same identifier, directory and display name; order matters, so a
        ' moved entry counts as a change.
        If Object.ReferenceEquals(para1, para2) Then
            ret = True
        ElseIf para1.Count() <> para2.Count() Then
            ret = False
        Else
            For nCnt As Integer = 0 To para1.Count() - 1
                If para1.Item(nCnt).NameIdent <> para2.Item(nCnt).NameIdent Then
                    ret = False
                    Exit For
                ElseIf para1.Item(nCnt).DestinationDirectory <> para2.Item(nCnt).DestinationDirectory Then
                    ret = False
                    Exit For
                ElseIf para1.Item(nCnt).DispName <> para2.Item(nCnt).DispName Then
                    ret = False
                    Exit For
                End If
            Next nCnt
        End If

        Return ret
    End Function
End Class
