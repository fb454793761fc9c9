' Provides shared file helpers for copying, checking existence, validating names and comparing
' paths. CopyDirectory first asks CreateCopyAction to walk the source tree, which recursively
' fills a CopyAction with every destination folder and every source-to-destination file pair. Only
' if that walk succeeds does it create the folders, then copy the files. Folder creation, file
' copy and existence checks go through FZ_FormBase.FZ_FormBase, whose integer results are read as
' zero meaning success for create and copy, and nonzero meaning present for existence checks.
Imports System.IO

''' <summary>
''' ファイル操作クラス
''' </summary>
Public Class FileControl

#Region "CopyAction内部クラス"
  ''' <summary>
  ''' Accumulates the plan for one directory copy; Result starts False and CreateCopyAction sets it
  ''' True before filling the lists, so a fresh instance reads as failed.
  ''' </summary>
  Private Class CopyAction
    Public Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' 処理結果
    ''' </summary>
    Public Property Result() As Boolean
      Get
        Return m_result
      End Get
      Set(ByVal value As Boolean)
        m_result = value
      End Set
    End Property
    Private m_result As Boolean = False

    Public Sub AddDestFolder(ByVal dirPath As String)
      m_dir.Add(dirPath)
    End Sub
    Public Sub AddRangeDestFolder(ByVal dirPath() As String)
      m_dir.AddRange(dirPath)
    End Sub
    Private m_dir As New List(Of String)

    ''' <summary>
    ''' ディレクトリコピーに必要なすべてのフォルダ
    ''' </summary>
    Public ReadOnly Property DestinationFolders() As String()
      Get
        Return m_dir.ToArray()
      End Get
    End Property

    Public Sub AddCopyInfo(ByVal info As CopyInfo)
      m_copyFile.Add(info)
    End Sub

    Public Sub AddRangeCopyInfo(ByVal info() As CopyInfo)
      m_copyFile.AddRange(info)
    End Sub

    Private m_copyFile As New List(Of CopyInfo)
    ''' <summary>
    ''' ディレクトリコピーに必要なすべてのファイル
    ''' </summary>
    Public ReadOnly Property CopyFileInfo() As CopyInfo()
      Get
        Return m_copyFile.ToArray()
      End Get
    End Property
  End Class
#End Region

#Region "CopyInfo"
  ''' <summary>
  ''' One file to copy, pairing a full source path with the full destination path built from the
  ''' same file name.
  ''' </summary>
  Private Structure CopyInfo
    ''' <summary>
    ''' コピー元のファイルパス
    ''' </summary>
    Public SourcePath As String

    ''' <summary>
    ''' コピー先のファイルパス
    ''' </summary>
    Public DestPath As String
  End Structure
#End Region

#Region "コピー"
  ''' <summary>
  ''' ディレクトリコピー
  ''' </summary>
  ''' <param name="srcDir">コピー元ディレクトリ</param>
  ''' <param name="dstDir">コピー先ディレクトリ</param>
  ''' <param name="copyChild">サブディレクトリもコピーする</param>
  ''' <returns>成功したならTrue</returns>
  Public Shared Function CopyDirectory(ByVal srcDir As String, _
                                       ByVal dstDir As String, _
                                       ByVal copyChild As Boolean) As Boolean
    ' Same-path checks run before the Try, so an invalid path that makes Path.GetFullPath throw
    ' reaches the caller rather than giving False.
    If IsSamePath(srcDir, dstDir) Then
      Return True
    End If

    ' The whole tree is listed before anything is written, so a listing failure returns False with
    ' nothing created.
    Dim result As CopyAction = CreateCopyAction(srcDir, dstDir, copyChild)
    If result.Result = False Then
      Return False
    End If

    Dim info() As CopyInfo = result.CopyFileInfo
    Dim dirs() As String = result.DestinationFolders
    Try
      ' Folders are created before any file is copied, and the list holds each parent before its
      ' children, so every destination directory exists before a file lands in it.
      For Each dir As String In dirs
        If (0 <> FZ_FormBase.FZ_FormBase.CreateDirectory(dir)) Then
          Return False
        End If
      Next dir

      For Each fInfo As CopyInfo In info
        ' The first nonzero result stops the loop; folders and files already written stay in
        ' place.
        If (0 <> FZ_FormBase.FZ_FormBase.CopyFile(fInfo.SourcePath, fInfo.DestPath)) Then
          Return False
        End If
      Next fInfo
    Catch ex As Exception
      Return False
    End Try

    Return result.Result
  End Function

  ''' <summary>
  ''' ファイルコピー
  ''' </summary>
  ''' <param name="srcFile">コピー元ファイル</param>
  ''' <param name="dstFile">コピー先ファイル</param>
  ''' <returns>成功したならTrue</returns>
  Public Shared Function CopyFile(ByVal srcFile As String, _
                                  ByVal dstFile As String) As Boolean
    If IsSamePath(srcFile, dstFile) Then
      Return True
    End If

    Dim result As Integer = 0
    Try
      result = FZ_FormBase.FZ_FormBase.CopyFile(srcFile, dstFile)
    Catch ex As Exception
      Return False
    End Try
    ' Zero from the copy routine means success, so any nonzero code becomes False.
    Return result = 0
  End Function
#End Region

#Region "存在チェック"
  ''' <summary>
  ''' ディレクトリの存在チェック.
  ''' </summary>
  ''' <param name="directoryPath">ディレクトリパス</param>
  ''' <returns>存在する場合はTrue</returns>
  Public Shared Function IsExistDirectory(ByVal directoryPath As String) As Boolean
    Return FZ_FormBase.FZ_FormBase.IsExistDirectory(directoryPath) <> 0
  End Function

  ''' <summary>
  ''' ファイルの存在チェック.
  ''' </summary>
  ''' <param name="filePath">ファイルパス</param>
  ''' <returns>存在する場合はTrue</returns>
  Public Shared Function IsExistFile(ByVal filePath As String) As Boolean
    Return (FZ_FormBase.FZ_FormBase.IsExistFile(filePath) <> 0)
  End Function
#End Region

#Region "ファイルネーム関連"
  ''' <summary>
  ''' ファイル名として有効な文字列かチェックする.
  ''' </summary>
  ''' <param name="fileName">ファイル名(拡張子除く)</param>
  ''' <returns>有効ならTrue</returns>
  Public Shared Function IsValidFileName(ByVal fileName As String) As Boolean
    ' Precondition: fileName must not be Nothing, since IndexOfAny is called on it directly.
    Dim invalidChars() As Char = System.IO.Path.GetInvalidFileNameChars()
    If fileName.IndexOfAny(invalidChars) >= 0 Then
      Return False
    End If

    ' Rejects empty names and names made only of dots: "..." trims to "" and fails, while "a."
    ' trims to "a" and passes. Length is not checked against FileNameMaxLength here.
    Return (fileName <> "") AndAlso (fileName.Trim("."c).Length > 0)
  End Function

  ''' <summary>
  ''' ファイル名の最大長.
  ''' </summary>
  ''' <value>128</value>
  Public Shared ReadOnly Property FileNameMaxLength() As Integer
    Get
      Return 128
    End Get
  End Property
#End Region

#Region "その他処理"
  ''' <summary>
  ''' パスが同一かどうか.
  ''' </summary>
  ''' <param name="path1">パス1</param>
  ''' <param name="path2">パス2</param>
  ''' <returns>同一ならTrue</returns>
  Public Shared Function IsSamePath(ByVal path1 As String, _
                                    ByVal path2 As String) As Boolean
    ' GetFullPath resolves relative paths against the current directory, so "sub" and "C:\cur\sub"
    ' match when the current directory is "C:\cur"; the comparison stays textual on the resolved
    ' strings.
    path1 = Path.GetFullPath(path1).ToUpper
    path2 = Path.GetFullPath(path2).ToUpper

    Return String.Compare(path1, path2, True) = 0
  End Function
#End Region

#Region "ディレクトリコピー用ユーティリティ"
  ''' <summary>
  ''' ディレクトリコピーに必要なすべてのフォルダ、ファイル情報を
  ''' 取得してコピー情報を作成する.
  ''' </summary>
  ''' <param name="srcDir">コピー元のパス</param>
  ''' <param name="dstDir">コピー先のパス</param>
  ''' <param name="copyChild">サブディレクトリもコピーする</param>
  Private Shared Function CreateCopyAction(ByVal srcDir As String, _
                                           ByVal dstDir As String, _
                                           ByVal copyChild As Boolean) As CopyAction
    ' Result is set True first and only ever ANDed down, so one failed subtree marks the whole
    ' plan failed.
    Dim result As New CopyAction
    result.Result = True
    Try
      ' The destination root is added before any child's folders, which gives the parent-first
      ' order CopyDirectory depends on.
      result.AddDestFolder(dstDir)
      Dim files() As FileInfo = FileInfo.GetFzFileList(srcDir, "*", _
                                            FileInfo.GetFileMode.File)
      Dim fInfo As CopyInfo
      For Each file As FileInfo In files
        fInfo = New CopyInfo
        ' Example: srcDir "C:\a", dstDir "D:\b", file "x.txt" gives "C:\a\x.txt" to "D:\b\x.txt".
        fInfo.SourcePath = Path.Combine(srcDir, file.Name)
        fInfo.DestPath = Path.Combine(dstDir, file.Name)
        result.AddCopyInfo(fInfo)
      Next file

      ' Without copyChild only top-level files are planned and no subfolder is created.
      If Not copyChild Then
        Return result
      End If

      Dim dirs() As FileInfo = FileInfo.GetFzFileList(srcDir, "*", _
                                            FileInfo.GetFileMode.Folder)
      For Each dirInfo As FileInfo In dirs
        ' Recursion always passes True, so once child copying is on, every depth is included. A
        ' child "s" holding "y.txt" adds folder "D:\b\s" and pair "C:\a\s\y.txt" to
        ' "D:\b\s\y.txt".
        Dim action As CopyAction = _
          CreateCopyAction(Path.Combine(srcDir, dirInfo.Name), _
                           Path.Combine(dstDir, dirInfo.Name), True)
        result.Result = result.Result And action.Result

        result.AddRangeDestFolder(action.DestinationFolders)
        result.AddRangeCopyInfo(action.CopyFileInfo)
      Next dirInfo
    Catch ex As Exception
      ' Entries gathered before the exception remain, but CopyDirectory returns False before using
      ' them.
      result.Result = False
    End Try

    Return result
  End Function
#End Region
End Class
