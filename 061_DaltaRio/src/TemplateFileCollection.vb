' Holds the template files found in one storage folder and keeps the list in step with the disk.
' Reload clears the list and rebuilds it from a file listing, and every successful copy, import,
' rename or delete calls Reload again. The folder starts at the constructor's root and can be
' switched to a package subfolder through a selection dialog. A non-empty temp root marks the
' collection as remote. With download enabled, DownloadAll copies every listed file into the temp
' root and DeleteAll removes those copies. The sort methods reorder the list in place by name,
' size or timestamp.
Imports System
Imports System.Collections.Generic
Imports System.Windows.Forms
Imports FZ_FormBase
Imports FZ_PanDAForm
Imports SMA_Package

''文書テンプレートのコレクション
Public Class TemplateFileCollection
   Inherits List(Of TemplateFile)

   ''' <summary>
   ''' The current storage folder; listing, copy, import and new-template paths are all built from
   ''' it.
   ''' </summary>
   Private m_rootPath As String = ""
   ''' <summary>
   ''' The constructor's root, restored when the default package (an empty name) is chosen.
   ''' </summary>
   Private m_baseRoot As String = ""
   ''' <summary>
   ''' The last segment of the starting root, for example Templates for ...\Templates; it is
   ''' appended under a chosen package's path.
   ''' </summary>
   Private m_baseFolderName As String = ""
   ''' <summary>
   ''' The local folder for downloaded copies; a non-empty value makes IsRemote true, which blocks
   ''' package switching.
   ''' </summary>
   Private m_tmpRoot As String = ""
   Private m_filter As String = "*"
   Private m_download As Boolean = False
   ''' <summary>
   ''' An empty value means the default package.
   ''' </summary>
   Private m_selectedPackage As String = ""

   ''コンストラクタ
   Public Sub New(ByVal rootPath As String, ByVal filter As String, Optional ByVal tmpRoot As String = "", Optional ByVal download As Boolean = False)
      MyBase.New()

      Me.m_rootPath = rootPath
      Me.m_baseRoot = rootPath
      Me.m_baseFolderName = System.IO.Path.GetFileName(Me.m_rootPath)
      Me.m_tmpRoot = tmpRoot
      Me.m_filter = filter
      Me.m_download = download
      Me.m_selectedPackage = ""
      ' The list is filled at construction, so a new collection already reflects the folder
      ' contents.
      Me.Reload()
   End Sub


   ''空オブジェクト
   Public Function CreateNewTemplate(ByVal fileName As String) As TemplateFile
      ' The new object has size 0 and an empty timestamp, and it is not added to the list.
      Return New TemplateFile(Me.m_rootPath, fileName, 0, "", Nothing)
   End Function

   ''格納先ディレクトリを切り替える
   Public Sub SwitchTargetData()
      ' Switching is refused while a temp root is set; a warning is shown over the active form and
      ' nothing changes.
      If Me.IsRemote Then
         MessageMgr.ShowWarnningDialog(Form.ActiveForm, "MessageRemoteEditError", "FlowErrorTitle")
         Return
      End If
      Dim currentPath As String = ""
      Using frm As PackageSelectForm = New PackageSelectForm(m_selectedPackage)
         ' Cancelling the dialog leaves the package and the folder unchanged.
         If frm.ShowDialog() <> DialogResult.OK Then
            Return
         End If
         m_selectedPackage = frm.SelectedPackageName
         currentPath = frm.SelectedPackagePath

      End Using

      ' With download on, the list is reloaded from the old folder first, so DeleteAll removes the
      ' temp copies of those files before the root moves.
      If Me.m_download Then
         Me.Reload()
         Me.DeleteAll()
      End If

      If (m_selectedPackage = "") Then
         'デフォルトパッケージの時
         Me.m_rootPath = Me.m_baseRoot
      Else
         ' A named package keeps templates in a subfolder of its path, named like the original
         ' root's last folder.
         Me.m_rootPath = System.IO.Path.Combine(currentPath, Me.m_baseFolderName)
      End If

      Me.Reload()
   End Sub

   Public Sub Reload()
      ' The list is emptied first, so a failed listing leaves the collection empty rather than
      ' stale.
      Me.Clear()

      Dim dirList As String() = Nothing
      Dim fileRoot As String = System.IO.Path.Combine(Me.m_rootPath, Me.m_filter)
      Dim ret As Integer = FZ_FormBase.FZ_FormBase.GetFileList(fileRoot, 1, dirList)
      If ret <> 0 Then
         Return
      End If

      For Each file As String In dirList
         ' The TemplateFile constructor parses each listing entry as a name, size and timestamp
         ' separated by backslashes.
         Me.Add(New TemplateFile(Me.m_rootPath, file))
      Next
   End Sub

   ''ファイルコピー
   Public Function CopyFile(ByVal [file] As TemplateFile) As Boolean
      ' For report.doc the first name tried is report - Copy.doc, then report - Copy(1).doc,
      ' report - Copy(2).doc and so on, until IsExit reports the name as free.
      Dim name As String = System.IO.Path.GetFileNameWithoutExtension(file.FileName)
      Dim ext As String = System.IO.Path.GetExtension(file.FileName)
      Dim newName As String = name & " - Copy" & ext
      Dim count As Integer = 1

      Do While [file].IsExit(newName)
         newName = name & " - Copy(" & count.ToString() & ")" & ext
         count += 1
      Loop

      Dim newPath As String = System.IO.Path.Combine(Me.m_rootPath, newName)
      Dim result As Integer

      ' The copy goes into the collection's current root, and only a zero result leads to the
      ' reload.
      result = FZ_FormBase.FZ_FormBase.CopyFile([file].Path, newPath)

      If result <> 0 Then
         Return False
      End If

      Me.Reload()

      Return True
   End Function

   ''ファイル削除
   Public Function RemoveFile(ByVal [file] As TemplateFile) As Boolean
      ' Reload runs only after a successful delete, so the list is unchanged on failure.
      Dim ret As Boolean = [file].Remove()
      If ret = False Then
         Return False
      End If
      Reload()
      Return True
   End Function

   ''ファイル存在するか
   Public Function IsExist(ByVal fileName As String) As Boolean
      For Each file As TemplateFile In Me
         ' The match ignores case and searches only the loaded list, not the disk.
         If String.Compare(file.FileName, fileName, True) = 0 Then
            Return True
         End If
      Next

      Return False
   End Function

   ''コレクションからオブジェクト取得
   Public Function GetFileByName(ByVal fileName As String) As TemplateFile
      ' Uses the same case-insensitive match as IsExist; the first match is returned, and Nothing
      ' when there is none.
      For Each file As TemplateFile In Me
         If String.Compare(file.FileName, fileName, True) = 0 Then
            Return file
         End If
      Next

      Return Nothing
   End Function

   ''ファイルインポート
   Public Function Import(ByVal filePath As String) As Boolean
      ' Only the file name is kept, so the import lands in the current root under the same name,
      ' and the list is reloaded only if the copy returns 0.
      Dim fileName As String = System.IO.Path.GetFileName(filePath)
      Dim destPath As String = System.IO.Path.Combine(Me.m_rootPath, fileName)

      '' Copy file to remote from local
      Dim result As Integer = FZ_FormBase.FZ_FormBase.CopyFile(filePath, destPath)
      If result <> 0 Then
         Return False
      End If

      Me.Reload()
      Return True
   End Function

   ''ファイルエクスポート
   Public Function Export(ByVal file As TemplateFile, ByVal destPath As String) As Boolean
      ' Copies straight to the given destination and does not reload, because the collection's
      ' folder is unchanged.
      Dim result As Integer = FZ_FormBase.FZ_FormBase.CopyFile(file.Path, destPath)
      If result <> 0 Then
         Return False
      End If

      Return True
   End Function

   ''ファイル名称変更
   Public Function Rename(ByVal [file] As TemplateFile, ByVal newName As String) As Boolean
      Dim old As String = [file].FileName
      ' TemplateFile.Rename updates that object only on success; the reload then replaces every
      ' object with fresh ones from the listing.
      Dim ret As Boolean = [file].Rename(newName)
      If ret = False Then
         Return False
      End If

      Me.Reload()
      Return True
   End Function

   Private Sub DeleteFolder(ByVal dir As String)
      Try
         ' Deletes only files directly in the folder, leaving subfolders; any exception ends the
         ' loop silently.
         Dim files As String() = System.IO.Directory.GetFiles(dir)
         For Each file As String In files
            System.IO.File.Delete(file)
         Next
      Catch ex2 As Exception
      End Try
   End Sub

   ''ファイルダウンロード
   Public Function DownloadAll() As Boolean
      ' Without a temp root or with download off there is nothing to fetch, and this counts as
      ' success.
      If String.IsNullOrEmpty(Me.m_tmpRoot) OrElse Me.m_download = False Then
         Return True
      End If

      Dim result As Integer = 0

      '' Create tmp folder
      If System.IO.Directory.Exists(Me.m_tmpRoot) = False Then
         ' A missing temp folder is created; an existing one is emptied of files first.
         System.IO.Directory.CreateDirectory(Me.m_tmpRoot)
      Else
         '' Delete all tmp folder
         DeleteFolder(Me.m_tmpRoot)
      End If

      ' Return codes are ORed, so one failure marks the whole download failed while the remaining
      ' files are still fetched. An exception for one file also marks the download failed.
      For Each file As TemplateFile In Me
         Try
            Dim dest As String = System.IO.Path.Combine(Me.m_tmpRoot, file.FileName)
            ' Any earlier copy at the destination is deleted before the fetch.
            If System.IO.File.Exists(dest) = True Then
               System.IO.File.Delete(dest)
            End If

            '' Get file to local from remote
            result = result Or FZ_FormBase.FZ_FormBase.GetFile(file.Path, dest)
         Catch ex As Exception
            result = result Or 1
         End Try
      Next

      Return (0 = result)
   End Function

   ''一時ファイル削除(delete all)
   Public Sub DeleteAll()
      ' Removes only the temp copies whose names are in the current list; other files in the temp
      ' root stay.
      For Each file As TemplateFile In Me
         Dim dest As String = System.IO.Path.Combine(Me.m_tmpRoot, file.FileName)
         If System.IO.File.Exists(dest) = True Then
            System.IO.File.Delete(dest)
         End If
      Next
   End Sub

   ''リモート装置使用中か
   Private ReadOnly Property IsRemote() As Boolean
      Get
         ' Remote means only that a temp root was given; the download flag is not consulted.
         Return Not String.IsNullOrEmpty(Me.m_tmpRoot)
      End Get
   End Property

   ''格納先フォルダ
   Public ReadOnly Property TargetPath() As String
      Get
         Return Me.m_rootPath
      End Get
   End Property
   Public ReadOnly Property SelectedPackage() As String
      Get
         Return Me.m_selectedPackage
      End Get
   End Property
   ''名前で昇順ソート
   Public Sub SortByName()
      ' List.Sort is not stable, so files that compare equal may end up in any order.
      MyBase.Sort(AddressOf TemplateFileCollection.CompareByName)
   End Sub
   ''名前で降順ソート
   Public Sub SortByNameReverse()
      MyBase.Sort(AddressOf TemplateFileCollection.CompareByNameReverse)
   End Sub

   ''サイズで昇順ソート
   Public Sub SortBySize()
      MyBase.Sort(AddressOf TemplateFileCollection.CompareBySize)
   End Sub

   ''サイズで降順ソート
   Public Sub SortBySizeReverse()
      MyBase.Sort(AddressOf TemplateFileCollection.CompareBySizeReverse)
   End Sub

   ''タイムスタンプで昇順ソート
   Public Sub SortByTimestamp()
      MyBase.Sort(AddressOf TemplateFileCollection.CompareByTimestamp)
   End Sub

   ''タイムスタンプで降順ソート
   Public Sub SortByTimestampReverse()
      MyBase.Sort(AddressOf TemplateFileCollection.CompareByTimestampReverse)
   End Sub

   ''文字列順ソート（昇順）
   Private Shared Function CompareByName(ByVal v1 As TemplateFile, ByVal v2 As TemplateFile) As Integer
      ' Nothing sorts before any file, and two Nothing values compare equal.
      If v1 Is Nothing AndAlso v2 Is Nothing Then
         Return 0
      End If

      If v1 Is Nothing Then
         Return -1
      End If

      If v2 Is Nothing Then
         Return 1
      End If

      ''大文字/小文字を区別する序数比較
      Return String.CompareOrdinal(v1.FileName, v2.FileName)
   End Function

   ''文字列順ソート（降順）
   Private Shared Function CompareByNameReverse(ByVal v1 As TemplateFile, ByVal v2 As TemplateFile) As Integer
      ' Swapping the arguments gives descending order and also moves Nothing entries to the end.
      Return CompareByName(v2, v1)
   End Function

   ''大きさ順ソート（昇順）
   Private Shared Function CompareBySize(ByVal v1 As TemplateFile, ByVal v2 As TemplateFile) As Integer
      If v1 Is Nothing AndAlso v2 Is Nothing Then
         Return 0
      End If

      If v1 Is Nothing Then
         Return -1
      End If

      If v2 Is Nothing Then
         Return 1
      End If

      ' Returns -1, 0 or 1 by explicit comparison; for example, sizes 100 and 2048 give -1.
      If v1.Size > v2.Size Then
         Return 1
      ElseIf v1.Size < v2.Size Then
         Return -1
      End If

      Return 0
   End Function

   ''大きさ順ソート（降順）
   Private Shared Function CompareBySizeReverse(ByVal v1 As TemplateFile, ByVal v2 As TemplateFile) As Integer
      Return CompareBySize(v2, v1)
   End Function

   ''タイムスタンプ順ソート（昇順）
   Private Shared Function CompareByTimestamp(ByVal v1 As TemplateFile, ByVal v2 As TemplateFile) As Integer
      ' Timestamps are ordered as strings ignoring case, not parsed as times.
      If v1 Is Nothing AndAlso v2 Is Nothing Then
         Return 0
      End If

      If v1 Is Nothing Then
         Return -1
      End If

      If v2 Is Nothing Then
         Return 1
      End If

      '大文字/小文字を無視する文字列比較
      Return String.Compare(v1.Timestamp, v2.Timestamp, True)
   End Function

   ''タイムスタンプ順ソート（降順）
   Private Shared Function CompareByTimestampReverse(ByVal v1 As TemplateFile, ByVal v2 As TemplateFile) As Integer
      Return CompareByTimestamp(v2, v1)
   End Function
End Class
