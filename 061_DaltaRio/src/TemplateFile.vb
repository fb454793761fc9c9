' Represents one template file under a root folder. It keeps the file's name, size, timestamp and
' an optional display name, and builds the full path from the root and the name. File operations
' go through FZ_FormBase helpers, and this code reads a return value of 0 as success. Only a
' successful rename updates the stored name and path. Two instances count as the same when their
' full paths match ignoring case, and the display text falls back to the file name when no display
' name is given.
Imports System
Imports FZ_FormBase
Imports FZ_PanDAForm

''文書テンプレート
Public Class TemplateFile
   Private m_rootPath As String
   Private m_path As String
   Private m_name As String
   Private m_size As Long
   Private m_timestamp As String
   Private m_displayName As String

   ''コンストラクタ
   Public Sub New(ByVal rootPath As String, ByVal infoString As String, Optional ByVal displayName As String = Nothing)
      Me.m_rootPath = rootPath
      ' The info string is split on backslashes into name, size and timestamp. For example,
      ' a.doc\1024\stamp gives the name a.doc, the size 1024 and the timestamp stamp. Fewer than
      ' three fields causes an index error, and a size that is not numeric throws on conversion.
      Dim fields As String() = Split(infoString, "\")
      Me.m_name = fields(0)
      Me.m_displayName = displayName
      Me.m_size = CType(fields(1), Long)
      Me.m_timestamp = fields(2)
      Me.m_path = System.IO.Path.Combine(Me.m_rootPath, Me.m_name)
   End Sub
   ''コンストラクタ
   Public Sub New(ByVal rootPath As String, ByVal fileName As String, ByVal size As Long, ByVal timestamp As String, Optional ByVal displayName As String = Nothing)
      Me.m_rootPath = rootPath
      Me.m_displayName = displayName
      Me.m_name = fileName
      Me.m_size = size
      Me.m_timestamp = timestamp
      Me.m_path = System.IO.Path.Combine(Me.m_rootPath, Me.m_name)
   End Sub

   ''名称変更
   Public Function Rename(ByVal newName As String) As Boolean
      ' The new name stays in the same root folder, so a rename never moves the file.
      Dim newPath As String = System.IO.Path.Combine(Me.m_rootPath, newName)

      Dim result As Integer = FZ_FormBase.FZ_FormBase.RenameFile(Me.m_path, newPath)

      If result = 0 Then
         Me.m_name = newName
         Me.m_path = newPath
      End If

      Return (0 = result)
   End Function

   ''ファイル削除
   Public Function Remove() As Boolean
      Dim result As Integer = FZ_FormBase.FZ_FormBase.RemoveFile(Me.m_path)

      Return (0 = result)
   End Function

   ''存在するか
   Public Function IsExit(ByVal name As String) As Boolean
      ' Checks a sibling name in this file's root rather than its own name; a nonzero helper
      ' result counts as existing.
      Dim path As String = System.IO.Path.Combine(Me.m_rootPath, name)
      Dim result As Integer = FZ_FormBase.FZ_FormBase.IsExistFile(path)

      Return (0 <> result)
   End Function

   ''比較する
   Public Function IsSame(ByVal file As TemplateFile) As Boolean
      If file Is Nothing Then
         Return False
      End If

      ' Lowercasing both full paths makes the comparison case-insensitive; a Nothing argument is
      ' never the same.
      Return (Me.Path.ToLower() = file.Path.ToLower())
   End Function

   ''テキスト
   Public Overrides Function ToString() As String
      Return Me.DisplayName
   End Function

   ''表示名
   Public ReadOnly Property DisplayName() As String
      Get
         ' Both Nothing and an empty string fall back to the file name.
         If String.IsNullOrEmpty(Me.m_displayName) Then
            Return Me.FileName
         End If

         Return Me.m_displayName
      End Get
   End Property

   ''ファイル名
   Public ReadOnly Property FileName() As String
      Get
         Return Me.m_name
      End Get
   End Property

   ''ファイルサイズ
   Public ReadOnly Property Size() As Long
      Get
         Return Me.m_size
      End Get
   End Property

   ''タイムスタンプ
   Public ReadOnly Property Timestamp() As String
      Get
         Return Me.m_timestamp
      End Get
   End Property

   ''パス
   Public ReadOnly Property Path() As String
      Get
         Return Me.m_path
      End Get
   End Property
End Class
