''' <summary>
''' Lets the user pick one base system variable file from the list returned by
''' Model.GetBaseSystemVariableFiles, showing each file's name, size and timestamp. The constructor
''' loads that list and resolves the given file name, case-insensitively, to an entry that becomes
''' both the initial and the current choice. OnUpdate then mirrors the list into the ListView with
''' that entry selected. User selection changes the current choice, and SelectedFile reports its
''' name, or an empty string when nothing is chosen. Cancel restores the initial choice, so
''' SelectedFile then returns the original.
''' </summary>
Public Class BaseSystemVariableSelectForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

#Region "メンバー変数"
    '候補となるファイル一覧
    Private m_fileList() As FileInfo
    '選択されたファイル
    Private m_selectedFile As FileInfo = Nothing

    '初期選択ファイル
    Private m_selectedFileInit As FileInfo = Nothing

    ''' <summary>
    ''' Stays True while OnUpdate sets item selection, so SelectedIndexChanged cannot overwrite
    ''' m_selectedFile partway through the refresh.
    ''' </summary>
    Private m_isSuspend As Boolean = False

#End Region

#Region "コンストラクタ"
    Public Sub New(ByVal selectedFile As String)

        ' この呼び出しは、Windows フォーム デザイナーで必要です。
        InitializeComponent()

        Me.SetMessageText()

        m_fileList = Model.GetBaseSystemVariableFiles()

        '選択されているものを割り出す
        m_selectedFileInit = GetFileByName(selectedFile)
        ' If no file matches the name, this is Nothing and the dialog opens with no row selected.
        m_selectedFile = m_selectedFileInit

        OnUpdate()
    End Sub

    Public Function GetFileByName(ByVal fileName As String) As FileInfo

        For Each fi As FileInfo In m_fileList

            '大文字・小文字を区別しない
            If String.Compare(fileName, fi.Name, True) = 0 Then
                ' The first case-insensitive match wins.
                Return fi
            End If

        Next

        Return Nothing

    End Function

#End Region

#Region "インスタンスメソッド"

    Public Function IsSame(ByVal info1 As FileInfo, ByVal info2 As FileInfo) As Boolean
        ' Two Nothing arguments also count as different, so a missing selection never highlights a
        ' row.
        If info1 Is Nothing OrElse info2 Is Nothing Then
            Return False
        End If

        Return (String.Compare(info1.Name, info2.Name, True) = 0)
    End Function

    Private Sub OnUpdate()
        m_isSuspend = True

        lstMain.SuspendLayout()

        Dim index As Integer

        'listの行数を合わせる
        While lstMain.Items.Count < m_fileList.Count
            ' Rows are only added or removed to make the counts equal. Every row's text is
            ' overwritten below, so it does not matter which rows are removed.
            lstMain.Items.Add(New ListViewItem(New String() {"", "", ""}))
        End While
        While lstMain.Items.Count > m_fileList.Count
            lstMain.Items.RemoveAt(0)
        End While


        For index = 0 To m_fileList.Count - 1
            lstMain.Items(index).SubItems(Me.colName.Index).Text = m_fileList(index).Name
            lstMain.Items(index).SubItems(Me.colSize.Index).Text = m_fileList(index).Size.ToString()
            lstMain.Items(index).SubItems(Me.colTimestamp.Index).Text = m_fileList(index).Time
            If IsSame(m_selectedFile, m_fileList(index)) = True Then
                lstMain.Items(index).Selected = True
            Else
                lstMain.Items(index).Selected = False
            End If
        Next

        lstMain.ResumeLayout()

        m_isSuspend = False
    End Sub
#End Region

    Private Sub SetMessageText()
        Me.Text = MessageMgr.GetText("baseSysVarSelectFormTitle")

        colName.Text = MessageMgr.GetText("colTemplateName")
        colSize.Text = MessageMgr.GetText("colSize")
        colTimestamp.Text = MessageMgr.GetText("colTimestamp")

        btnOk.Text = MessageMgr.GetText("MenuOK")
        btnCancel.Text = MessageMgr.GetText("MenuCancel")
    End Sub

#Region "プロパティ"
    Public ReadOnly Property SelectedFile() As String
        Get
            If m_selectedFile Is Nothing Then
                Return ""
            End If
            Return m_selectedFile.Name
        End Get
    End Property

#End Region

    Private Sub lstMain_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstMain.SelectedIndexChanged
        If m_isSuspend = True Then
            Return
        End If

        If lstMain.SelectedIndices.Count <= 0 Then
            m_selectedFile = Nothing
        Else
            ' Row i was filled from m_fileList(i) in OnUpdate, so the first selected index maps
            ' straight to its file. Any further selected rows are ignored.
            m_selectedFile = m_fileList(lstMain.SelectedIndices(0))
        End If
    End Sub
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        m_selectedFile = m_selectedFileInit
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
