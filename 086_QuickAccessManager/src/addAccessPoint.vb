' Dialog for editing one access entry: a display name, an identifier and a destination folder. The
' caller fills the Edit properties and the list of existing entries before showing the form, and
' Form_Load copies those values into the input controls. Pressing OK copies the inputs back into
' the same fields, then runs the validation steps in a fixed order. The first failed step shows a
' warning and leaves the form open. If every step passes, the dialog closes with DialogResult.OK
' and the caller reads the results back through the properties.
#Region "using"
Imports System.Windows.Forms
Imports System.Text.RegularExpressions
Imports System.Collections.Generic
Imports FZ_CustomControl
Imports FZ_PanDAForm
#End Region

Public Class addAccessPoint
    Inherits FZ_PanDAForm.FZ_PanDAForm

#Region "Local"
    Private Enum FolderNames
        Root
        RAMDisk
        USBDisk
    End Enum
#End Region

#Region "フィールド"
    Private m_nameIdent As String = Nothing                                         'フォームA識別名
    Private m_DestinationDirectory As String = Nothing                              'フォームAコピー先ディレクトリ
    Private m_DispName As String = Nothing                                          'フォームA表示名

    Private m_nameIdentSav As String = Nothing                                      'フォームA識別名
    Private m_DispNameSav As String = Nothing                                       'フォームA表示名

    ''' <summary>
    ''' Position of the entry being edited within m_editListAccessDataList. The duplicate check
    ''' skips this position so an entry can keep its own identifier.
    ''' </summary>
    Private m_indexNo As Integer = 0

    ''' <summary>
    ''' Entries already in the list, used only for the duplicate-identifier check. It must be set
    ''' before OK is pressed, since For Each over Nothing throws.
    ''' </summary>
    Private m_editListAccessDataList As List(Of AccessData) = Nothing

#End Region

#Region "プロパティ"
    Public Property EditListAccessDataList() As List(Of AccessData)
        Set(ByVal Value As List(Of AccessData))
            m_editListAccessDataList = Value
        End Set
        Get
            Return m_editListAccessDataList
        End Get
    End Property

    Public Property EditNameIdent() As String
        Set(ByVal value As String)
            m_nameIdent = value
        End Set
        Get
            Return m_nameIdent
        End Get
    End Property

    'フォームAコピー先ディレクトリ
    Public Property EdiEditDestinationDirectory() As String
        Set(ByVal value As String)
            m_DestinationDirectory = value
        End Set
        Get
            Return m_DestinationDirectory
        End Get
    End Property
    'フォームA表示名
    Public Property EditDispName() As String
        Set(ByVal value As String)
            m_DispName = value
        End Set
        Get
            Return m_DispName
        End Get
    End Property
#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' The index is fixed at construction, so one instance edits exactly one list position.
    ''' </summary>
    Sub New(ByVal indexNo As Integer)
        Me.InitializeComponent()
        Me.m_indexNo = indexNo
    End Sub
#End Region

#Region "フォームロードイベント"
    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Labels are localised first, then the caller's values are placed into the inputs.
        Call SetMessage()
        Me.InputDispName.TextString = m_DispName
        Me.InputIndent.TextString = m_nameIdent
        Me.TextPass.Text = m_DestinationDirectory
        m_nameIdentSav = m_nameIdent
        m_DispNameSav = m_DispName
    End Sub
#End Region

#Region "ボタンイベント"
    '**************************************************************************
    '   機能　　：OKボタン押下イベント
    '   
    '   引数　　：sender     : イベント生成元オブジェクト
    '           ：e         : イベントオブジェクト
    '   戻り値　：なし
    '**************************************************************************
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim index As Integer
        Dim addData As AccessData                               '追加データ

        ' The fields are overwritten before validation, so after a rejected OK the properties
        ' already hold the rejected text.
        m_nameIdent = Me.InputIndent.TextString
        m_DestinationDirectory = Me.TextPass.Text
        m_DispName = Me.InputDispName.TextString

        '正規表現パターン作成（使用禁止文字）
        Dim pattern As New Regex("[\x00-\x1f(),]", RegexOptions.IgnoreCase)

        '正規表現のパターンをTest文字列に照合
        If pattern.IsMatch(m_DispName) = True Then
            '表示名称チェック

            ' Cautionダイアログの表示
            Call MessageMgr.ShowWarnningDialog(Me, "DataNameSetMsg", "InputErr")

            ' An empty display name passes, because the pattern needs at least one forbidden
            ' character to match.
            Return
        End If

        '正規表現パターン作成（使用禁止文字）
        Dim pattern1 As New Regex("[\x00-\x1f<>:""|?*,/]", RegexOptions.IgnoreCase)

        '識別名称チェック
        '正規表現のパターンをTest文字列に照合
        If Me.m_nameIdent = "" Or pattern1.IsMatch(m_nameIdent) = True Then

            ' Cautionダイアログの表示
            Call MessageMgr.ShowWarnningDialog(Me, "DataIdentSetMsg", "InputErr")

            ' The identifier must be non-empty and must not contain control characters or any of <
            ' > : " | ? * , /.
            Return
        End If

        'フォルダが入力されている
        If m_DestinationDirectory = "" Then

            ' Cautionダイアログの表示
            Call MessageMgr.ShowWarnningDialog(Me, "FolderSetMsg", "InputErr")

            ' Only emptiness is checked here. The folder path itself is not validated.
            Return
        End If
        '識別名重複チェック
        index = 0
        For Each addData In m_editListAccessDataList
            ' Example: with identifiers A, B, C and m_indexNo = 1, keeping B passes because index
            ' 1 is skipped, but changing it to A matches at index 0 and is rejected.
            If addData.NameIdent = m_nameIdent And index <> m_indexNo Then
                ' Cautionダイアログの表示
                Call MessageMgr.ShowWarnningDialog(Me, "DataIdentSameMsg", "InputErr")

                Return
            End If
            ' The counter tracks list position in step with the loop, since For Each gives no
            ' index.
            index += 1
        Next

        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    '*******************************************
    ' CANCELボタン押下処理
    '*******************************************
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Closing a modal form without setting DialogResult returns Cancel to the caller, so the
        ' caller keeps its original values.
        Me.Close()
    End Sub

    '*******************************************
    ' フォルダー選択ボタン押下処理
    '*******************************************
    Private Sub btnFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFolder.Click
        ' Using disposes the explorer after it returns. The path text changes only when the user
        ' confirms with OK.
        Using quickDispDlg As New FZ_CustomControl.FolderExplorer()
            InitXMLFolderExplorer(quickDispDlg, False)
            If quickDispDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                TextPass.Text = quickDispDlg.SelectedFolder
            End If
        End Using
    End Sub
#End Region

#Region "プライベートメソッド"
    '***************************************************************************************
    'フォルダエクスプローラー設定
    '***************************************************************************************
    Private Sub InitXMLFolderExplorer(ByVal form As FolderExplorer, ByVal modeOpen As Boolean)
        form.IsLocalPC = True
        form.IsUSBMemory = True
        form.ExSupportFolder = Nothing
        ' Browsing is rooted at the application path, and the explorer opens on whatever path is
        ' currently typed.
        form.RootFolder = GetFzPath(FzPathKind.App)
        form.ShowInTaskbar = False
        form.MinimizeBox = False
        form.MaximizeBox = False
        form.ControlBox = False
        form.ShowQuickAccess = False
        form.SelectedFolder = Me.TextPass.Text
    End Sub

    '***************************************************************************************
    'フォルダパスを取得する
    '***************************************************************************************
    Private Function GetFolderPath(ByVal name As FolderNames) As String
        Dim folderPath As String              ' フォルダパス
        '---------------------------------------------------------------------
        ' パス名をパスマネージャから取得
        '---------------------------------------------------------------------
        folderPath = GetFzPath(FzPathKind.App)
        ' Root returns the application path unchanged. The other two append their subfolder name
        ' with a trailing backslash directly to that path, adding no separator of their own.
        Select Case name
            Case FolderNames.Root
                Return folderPath
            Case FolderNames.RAMDisk
                Return folderPath + "RAMDisk\"
            Case FolderNames.USBDisk
                Return folderPath + "USBDisk\"
        End Select
        ' This line is reached only for a value outside the three enum members.
        Return ""
    End Function

    '*******************************************
    ' メッセージ設定
    '*******************************************
    Private Sub SetMessage()
        ' 表示名
        Me.Labl_DispName.Text = MessageMgr.GetText("DataName")
        ' 識別名
        Me.Label_Ident.Text = MessageMgr.GetText("DataIdent")
        ' パス
        Me.Label_Pass.Text = MessageMgr.GetText("AbsPass")

        ' OK
        Me.btnOK.Text = MessageMgr.GetText("OK")
        ' キャンセル
        Me.btnCancel.Text = MessageMgr.GetText("Cancel")
    End Sub
#End Region
End Class
