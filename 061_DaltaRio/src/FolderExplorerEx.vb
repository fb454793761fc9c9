''' <summary>
''' Shows a dialog that lists the subfolders of a root directory and lets the user create, rename or
''' delete them, then returns the chosen folder name. The constructor loads the localized captions,
''' stores the root and fills the list. RefreshSubDirList always puts a synthetic parent row at
''' index 0, and GetSelectedFolder treats that row, no selection or several selected rows as "" (the
''' root itself). That "" value drives the button enabling, the path built for delete and rename,
''' and the result the OK button stores in m_selectedFolder. Create, delete and rename all act on
''' m_rootDir and refresh the list from it afterwards.
''' </summary>
Public Class FolderExplorerEx
    Private Const IMAGEINDEX_FOLDER As Integer = 0
    Private Const IMAGEINDEX_PARENT As Integer = 1

    Private Const IDENT_CUSTOMCONTROL As String = "FZ_CustomControl"

    Private m_rootDir As String = ""
    Private m_selectedFolder As String = ""

    Private Const SIZEGRIP_SIZE As Integer = 16
    Private m_sizeGripRenderer As System.Windows.Forms.VisualStyles.VisualStyleRenderer = Nothing

    Public Sub New(ByVal rootDir As String)
        InitializeComponent()

        ' Captions are set before m_rootDir is assigned, which is fine because SetMessageText does
        ' not read it.
        SetMessageText()
        ' The root must be stored before RefreshSubDirList runs, because the parent row's label is
        ' built from m_rootDir rather than from the path argument.
        m_rootDir = rootDir
        RefreshSubDirList(rootDir)
    End Sub

    ''' <summary>
    ''' Message
    ''' </summary>
    Private Sub SetMessageText()
        Me.Text = MessageMgr.GetText(IDENT_CUSTOMCONTROL, "FLDEX_TITLE")

        Me.btnCreate.Text = MessageMgr.GetText(IDENT_CUSTOMCONTROL, "FILE_NEWFOLDER")
        Me.btnCreate.ToolTipText = MessageMgr.GetText(IDENT_CUSTOMCONTROL, "FILE_NEWFOLDER")
        Me.cmenuCreate.Text = MessageMgr.GetText(IDENT_CUSTOMCONTROL, "FILE_NEWFOLDER")
        Me.cmenuCreate.ToolTipText = MessageMgr.GetText(IDENT_CUSTOMCONTROL, "FILE_NEWFOLDER")

        Me.btnDelete.Text = MessageMgr.GetText("MenuDelete")
        Me.btnDelete.ToolTipText = MessageMgr.GetText("MenuDelete")
        Me.cmenuDelete.Text = MessageMgr.GetText("MenuDelete")
        Me.cmenuDelete.ToolTipText = MessageMgr.GetText("MenuDelete")

        Me.btnEdit.Text = MessageMgr.GetText("RenameTitle")
        Me.btnEdit.ToolTipText = MessageMgr.GetText("RenameTitle")
        Me.cmenuEdit.Text = MessageMgr.GetText("RenameTitle")
        Me.cmenuEdit.ToolTipText = MessageMgr.GetText("RenameTitle")

        Me.btnOk.Text = MessageMgr.GetText("MenuOK")
        Me.btnCancel.Text = MessageMgr.GetText("MenuCancel")

        Me.colFoderName.Text = MessageMgr.GetText(IDENT_CUSTOMCONTROL, "FILEEX_NAME")
        Me.colUpdateTime.Text = MessageMgr.GetText(IDENT_CUSTOMCONTROL, "FILEEX_DATE")
    End Sub

    ''' <summary>
    ''' Folder一覧を作成
    ''' </summary>
    Public Sub RefreshSubDirList(ByVal path As String)
        ' Clears and rebuilds the whole list on every call, so any earlier selection is lost and
        ' has to be reapplied through FolderSelect.
        Me.lstSceneSubDir.SuspendLayout()
        Me.lstSceneSubDir.Items.Clear()

        ''Parent Folder
        Dim pName As String = System.IO.Path.GetFileName(m_rootDir.TrimEnd("\"c))
        ' The trailing backslash is trimmed so that GetFileName returns the last folder name: for
        ' example "C:\Data\Scenes\" gives "Scenes" and the label "(..\Scenes)".
        Dim pitem As New System.Windows.Forms.ListViewItem(New String() {String.Format("(..\{0})", pName), "", ""}, IMAGEINDEX_PARENT)

        ''Folder
        Dim fileList As FileInfo() = FileInfo.GetFzFileList(path, "*", FileInfo.GetFileMode.Folder)
        For Each folderInfo As FileInfo In fileList
            Dim fileExt As String = System.IO.Path.GetExtension(folderInfo.Name)
            ' Folders whose names end in .bfz or .jfz are hidden. TextValidating rejects the same
            ' extensions on rename, so a renamed folder never vanishes from this list.
            Select Case fileExt.ToUpper
                Case ".BFZ" : Continue For
                Case ".JFZ" : Continue For
            End Select
            ' The row has two sub-items, the name and the time. colFoderName.Index is used to read
            ' the name back.
            Dim item As New System.Windows.Forms.ListViewItem(New String() {folderInfo.Name, folderInfo.Time}, IMAGEINDEX_FOLDER)
            Me.lstSceneSubDir.Items.Add(item)
        Next

        ' The parent row is inserted after the loop so that it always ends up at index 0.
        ' GetSelectedFolder and FolderSelect depend on that position.
        Me.lstSceneSubDir.Items.Insert(0, pitem)

        Me.lstSceneSubDir.ResumeLayout()

        ' Rebuilding the list changes the selection, so the Delete and Rename states are
        ' recomputed here.
        SetButtonState()
    End Sub

    Public Property SelectedFolder() As String

        Get
            Return m_selectedFolder
        End Get
        Set(ByVal value As String)
            ' The field is stored before FolderSelect runs, because FolderSelect reads
            ' m_selectedFolder to decide whether to fall back to the parent row.
            m_selectedFolder = value
            FolderSelect(value)
        End Set

    End Property

    ''' <summary>
    ''' Folder選択
    ''' </summary>
    Private Sub FolderSelect(ByVal folderName As String)
        ' Selects every row whose name matches, ignoring case. The parent-row fallback depends on
        ' the field m_selectedFolder, not on the argument, so an empty field also selects row 0.
        For Each item As System.Windows.Forms.ListViewItem In Me.lstSceneSubDir.Items
            If String.Compare(item.SubItems(Me.colFoderName.Index).Text, folderName, True) = 0 _
            OrElse (m_selectedFolder = "" And item.Index = 0) Then
                item.Selected = True
                Me.lstSceneSubDir.EnsureVisible(item.Index)
            End If
        Next
    End Sub

    ''' <summary>
    ''' 選択されているFoleder名を取得
    ''' </summary>
    Private Function GetSelectedFolder() As String
        ' Returns "" when no row is selected, when more than one row is selected, or when the
        ' parent row is selected.
        If Me.lstSceneSubDir.SelectedItems.Count <> 1 _
        OrElse Me.lstSceneSubDir.SelectedIndices(0) = 0 Then
            Return ""
        End If
        With Me.lstSceneSubDir.SelectedItems(0)
            Return .SubItems(Me.colFoderName.Index).Text
        End With
    End Function

    Private Function GetSelectedFolderPath() As String
        Dim selectedFolder As String = GetSelectedFolder()

        ' An empty selection resolves to the root directory itself. Delete and Rename are guarded
        ' so that this path is never acted on.
        If selectedFolder = "" Then
            Return m_rootDir
        Else
            Return System.IO.Path.Combine(m_rootDir, selectedFolder)
        End If

    End Function

    Private Sub SetButtonState()
        Dim buttonEnabled As Boolean = True
        ' Delete and Rename, both as toolbar buttons and as menu items, are enabled only when
        ' exactly one real subfolder is selected. Create stays enabled.
        If GetSelectedFolder() = "" Then
            buttonEnabled = False
        End If

        ''buttonにも適用する
        Me.btnDelete.Enabled = buttonEnabled
        Me.cmenuDelete.Enabled = buttonEnabled
        Me.btnEdit.Enabled = buttonEnabled
        Me.cmenuEdit.Enabled = buttonEnabled
    End Sub


    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' Choosing the parent row, or selecting nothing, stores "". Cancel leaves the previous
        ' value untouched.
        Me.m_selectedFolder = GetSelectedFolder()

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub FolderExplorerEx_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' Applies the selection again when the dialog is shown. With an empty value this
        ' highlights the parent row.
        FolderSelect(m_selectedFolder)
    End Sub

    Private Sub btnCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreate.Click, cmenuCreate.Click
        Dim formatString As String = MessageMgr.GetText(IDENT_CUSTOMCONTROL, "FILE_NEWFOLDER") + " ({0})"
        Dim newFolderString As String = MessageMgr.GetText(IDENT_CUSTOMCONTROL, "FILE_NEWFOLDER")
        Dim newFolderPathString As String = IO.Path.Combine(m_rootDir, newFolderString)

        ' Finds the first name that does not already exist. If the base name exists, it tries
        ' "<base> (1)", then "(2)", and so on.
        Dim counter As Integer = 1
        While FileControl.IsExistDirectory(newFolderPathString)
            newFolderString = String.Format(formatString, counter)
            newFolderPathString = IO.Path.Combine(m_rootDir, newFolderString)
            counter = counter + 1
        End While

        ' エラーチェック
        Dim iResult As Integer = FZ_FormBase.FZ_FormBase.CreateDirectory(newFolderPathString)

        ' A result of 0 is treated as success. The list is then rebuilt and the new folder
        ' selected.
        If iResult = 0 Then
            RefreshSubDirList(m_rootDir)
            FolderSelect(newFolderString)
        Else
            MessageMgr.ShowErrorDialog(Me, "MessageErrorInsertFolder", "ErrorTitle")
        End If

    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click, cmenuDelete.Click
        If GetSelectedFolder() = "" Then
            Exit Sub
        End If

        Dim targetFolder As String = GetSelectedFolderPath()

        ' If the folder has disappeared since the list was built, the dialog returns silently
        ' without refreshing.
        If FileControl.IsExistDirectory(targetFolder) = False Then
            ''Folder無
            Exit Sub
        End If

        ' The folder is removed only after the user confirms with Yes. Any other answer does
        ' nothing.
        If MessageMgr.ShowConfirmDialog(Me, "MessageWarnningRegImageDelete", "MaintenanceClearTitle") = System.Windows.Forms.DialogResult.Yes Then

            ' エラーチェック
            Dim iResult As Integer = FZ_FormBase.FZ_FormBase.RemoveFile(targetFolder)

            ' A result of 0 from RemoveFile counts as success. Any other value shows the error
            ' dialog and leaves the list as it was.
            If iResult = 0 Then
                RefreshSubDirList(m_rootDir)
            Else
                MessageMgr.ShowErrorDialog(Me, "MaintenanceClearError1", "ErrorTitle")
            End If
        End If

    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click, cmenuEdit.Click
        If GetSelectedFolder() = "" Then
            Exit Sub
        End If
        Dim oldName As String = GetSelectedFolder()
        Dim oldFullPath As String = GetSelectedFolderPath()

        ' The dialog is created inside Using and starts with the current name. The handler
        ' attached below is released along with it.
        Using SSForm As New StringSetForm(MessageMgr.GetText("MenuRename"), "", "", oldName)

            ''最大文字数
            SSForm.MaxLength = FileControl.FileNameMaxLength

            ''文字列入力制限設定
            AddHandler SSForm.TextValidating, AddressOf Me.TextValidating

            If SSForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' This comparison is case-sensitive, so changing only the letter case still
                ' continues to the existence check and the rename.
                If oldName = SSForm.TextString Then
                    ''変更されず
                    Exit Sub
                End If

                Dim targetFolder As String = IO.Path.Combine(m_rootDir, SSForm.TextString)
                ' If the target name already exists, the same warning as a failed rename is shown
                ' and nothing is changed.
                If FileControl.IsExistDirectory(targetFolder) = True Then
                    ''Folder名に重複がある
                    MessageMgr.ShowWarnningDialog(Me, MessageMgr.GetText(IDENT_CUSTOMCONTROL, "FILEEX_RENAMEERR"), New String() {}, "ErrorTitle")
                    Exit Sub
                End If

                Dim result As Integer = FZ_FormBase.FZ_FormBase.RenameFile(oldFullPath, targetFolder)
                If result <> 0 Then
                    MessageMgr.ShowWarnningDialog(Me, MessageMgr.GetText(IDENT_CUSTOMCONTROL, "FILEEX_RENAMEERR"), New String() {}, "ErrorTitle")
                    Exit Sub
                End If
                ' The list is refreshed only after a successful rename. The renamed folder is not
                ' reselected.
                RefreshSubDirList(m_rootDir)
            End If

        End Using


    End Sub

    Private Sub TextValidating(ByVal sender As Object, ByVal e As ValueChangeEventArgs)
        ' Setting e.Cancel rejects the typed name inside the input dialog, so invalid names never
        ' reach btnEdit_Click.
        If FileControl.IsValidFileName(e.NewValue) = False Then
            MessageMgr.ShowWarnningDialog(Me, "MessageWarnningCheckVarComment", "ErrorTitle")
            e.Cancel = True
            Exit Sub
        End If


        Dim ext As String = System.IO.Path.GetExtension(e.NewValue)
        ' The extension check ignores case, so "Scene.BFZ" is rejected just as "scene.bfz" is.
        If String.Compare(ext, ".bfz", True) = 0 Then
            MessageMgr.ShowWarnningDialog(Me, "MessageWarnningCheckVarComment", "ErrorTitle")
            e.Cancel = True
            Exit Sub
        End If
        If String.Compare(ext, ".jfz", True) = 0 Then
            MessageMgr.ShowWarnningDialog(Me, "MessageWarnningCheckVarComment", "ErrorTitle")
            e.Cancel = True
            Exit Sub
        End If

    End Sub

    Private Sub lstSceneSubDir_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstSceneSubDir.SelectedIndexChanged
        ' Keeps the Delete and Rename availability in step with every change to the list
        ' selection.
        SetButtonState()
    End Sub


    Private Sub pnlButton_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlButtonArea.Paint
        ''サイズグリップとおなじところに表示
        Dim gripBounds As New Rectangle( _
            Me.pnlButtonArea.ClientSize.Width - SIZEGRIP_SIZE, _
            Me.pnlButtonArea.ClientSize.Height - SIZEGRIP_SIZE, _
            SIZEGRIP_SIZE, SIZEGRIP_SIZE)

        ' The visual-style renderer is used only when styles are active and the gripper element is
        ' defined. Otherwise the classic ControlPaint grip is drawn.
        If System.Windows.Forms.Application.RenderWithVisualStyles AndAlso _
            System.Windows.Forms.VisualStyles.VisualStyleRenderer.IsElementDefined( _
            System.Windows.Forms.VisualStyles.VisualStyleElement.Status.Gripper.Normal) Then
            ' visual style を使う場合
            If m_sizeGripRenderer Is Nothing Then
                ' The renderer is created on the first paint and cached in the field for later
                ' paints.
                m_sizeGripRenderer = New System.Windows.Forms.VisualStyles.VisualStyleRenderer( _
                    System.Windows.Forms.VisualStyles.VisualStyleElement.Status.Gripper.Normal)
            End If
            m_sizeGripRenderer.DrawBackground(e.Graphics, gripBounds)
        Else
            ' visual styleを使わない場合
            System.Windows.Forms.ControlPaint.DrawSizeGrip(e.Graphics, Me.BackColor, gripBounds)
        End If
    End Sub


    ''' <summary>
    ''' Orders strings by the text before their first backslash, so "Alpha\x" and "Alpha\y" compare
    ''' as equal.
    ''' </summary>
    Public Class FileNameComparer
        Implements System.Collections.IComparer

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            ' Nothing sorts before any value, two Nothing values are equal, and any non-string
            ' argument throws ArgumentException.
            If x Is Nothing AndAlso y Is Nothing Then
                Return 0
            End If
            If x Is Nothing Then
                Return -1
            End If
            If y Is Nothing Then
                Return 1
            End If

            If TypeOf (x) IsNot String Then
                Throw New System.ArgumentException("String型でなければなりません。", "x")
            End If
            If TypeOf (y) IsNot String Then
                Throw New System.ArgumentException("String型でなければなりません。", "y")
            End If

            Dim s1 As String = Split(CType(x, String), "\")(0)
            Dim s2 As String = Split(CType(y, String), "\")(0)

            ' String.Compare here is case-sensitive and uses the current culture.
            Return String.Compare(s1, s2)
        End Function

    End Class

End Class
