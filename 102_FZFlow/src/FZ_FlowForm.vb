' Defines the designer-managed half of a partial form class that extends FZ_PanDAForm. It declares
' the form's WithEvents controls: image buttons, two UnitFlow controls, an ItemTree, scene combo
' and check boxes, a polling timer and image lists. It also declares the private state the form's
' logic shares: copy and drag item arrays with their counts, timer start time and pending
' function, tree selection, file names for saving and loading, and scene and unit numbers. The
' constructor builds the controls through InitializeComponent. Dispose releases the components
' container before handing off to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FZ_FlowForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

#Region "変数定義"
    Private components As System.ComponentModel.IContainer      ' 必要なデザイナ変数です。

    ''' <summary>
    ''' Public, so code outside the form can read or set it; it starts at -1 until an item number is
    ''' assigned.
    ''' </summary>
    Public CopyItemNo As Integer = -1
    Public PasteFlg As Boolean = False

    Private manager As FZ_PanDASupport.ProcItemIdentManager

    Private m_StartTime As DateTime                 'タイマースタート時刻
    ''' <summary>
    ''' Starts at FUNC_TIMER.None, so no function is pending for the timer until one is set;
    ''' m_StartTime records when the timer was started.
    ''' </summary>
    Private m_FlagFunc As FUNC_TIMER = FUNC_TIMER.None         'タイマーで実行するFunction
    ''' <summary>
    ''' Starts at -1 until a maximum image count is stored.
    ''' </summary>
    Private m_ImageMax As Integer = -1
    Private m_FlagEndLoad As Boolean = False        'イメージの読み込み完了フラグ
    Private m_FlagTimerEnable As Boolean = False    'タイマーの稼働中フラグ

    ' ツリー選択情報
    Private SelectedNode As TreeNode = Nothing

    ' ツリー用アイコンリスト
    Private IconList24 As ImageList
    Private IconList40 As ImageList

    '保存用
    Private SaveFileName As String
    '読込用
    Private LoadFileName As String

    ' 確認メッセージボックスの戻り値（最後にクリックされたボタン）
    Private checkRet As FZ_PanDASupport.FileSaveForm.CONFIRM_RETURN
    'シーン番号
    Private sceneNo As Integer
    '単位作業番号
    Private unitNo As Integer
    'Unit数
    Private unitCount As Integer
    '読込み関数の戻り値
    Private loadRet As Integer
    ' Node番号
    Private NodeIndex As Integer = -1

#Region " Copy, Drag用 "
    ''' <summary>
    ''' Fixed at 10; it is grouped with the copy and drag state.
    ''' </summary>
    Private Const MAX_FOLDER_LEVEL As Integer = 10

    ' コピー用変数
    Private m_CopyItemArray() As Integer = Nothing
    Private m_CopyItemCount As Integer = 0
    ' Drag & Drop用変数
    Private m_DragItemArray() As Integer = Nothing
    Private m_DragItemCount As Integer = 0
    ''' <summary>
    ''' Fixed marker string "FolderEnd", grouped with the copy and drag state.
    ''' </summary>
    Private Const FOLDER_ED As String = "FolderEnd"
#End Region

#Region "定数"
#End Region

#End Region

    Private SelItem As FZ_PanDASupport.ProcItemIdent

    'Sceneの番号
    Private SelectSceneNo As Integer = -1

    ''' <summary>
    ''' Upper limits for unit count (10000) and units moved (150), held as compile-time constants.
    ''' </summary>
    Private Const MaxUnitCount As Integer = 10000
    Private Const MaxMoveUnit As Integer = 150

    ''' <summary>
    ''' 「挿入」ボタン
    ''' </summary>
    ''' <remarks></remarks>
    Friend WithEvents btnInsert As FZ_CustomControl.ImageButton
    ''' <summary>
    ''' 「プロパティ」ボタン
    ''' </summary>
    ''' <remarks></remarks>
    Friend WithEvents btnProperty As FZ_CustomControl.ImageButton
    ''' <summary>
    ''' 「削除」ボタン
    ''' </summary>
    ''' <remarks></remarks>
    Friend WithEvents btnDelete As FZ_CustomControl.ImageButton
    ''' <summary>
    ''' 「コピー」ボタン
    ''' </summary>
    ''' <remarks></remarks>
    Friend WithEvents btnCopy As FZ_CustomControl.ImageButton
    ''' <summary>
    ''' 「貼付け」ボタン
    ''' </summary>
    ''' <remarks></remarks>
    Friend WithEvents btnPaste As FZ_CustomControl.ImageButton
#Region "1.6.0 2008.06.19 項目名変更"
    ''' <summary>
    ''' 「上段へ移動」ボタン
    ''' </summary>
    ''' <remarks></remarks>
    Friend WithEvents btnMoveUp As FZ_CustomControl.ImageButton
    ''' <summary>
    ''' 「下段へ移動」ボタン
    ''' </summary>
    ''' <remarks></remarks>
    Friend WithEvents btnMoveDown As FZ_CustomControl.ImageButton
#End Region

    ''' <summary>
    ''' 単位作業名表示
    ''' </summary>
    ''' <remarks></remarks>
    Friend WithEvents lblUnitName As FZ_CustomControl.LabelEx
    ''' <summary>
    ''' 「ヘルプ」ボタン
    ''' </summary>
    ''' <remarks></remarks>
    Friend WithEvents btnHelp As FZ_CustomControl.ImageButton
    ''' <summary>
    ''' 「閉じる（×）」ボタン
    ''' </summary>
    ''' <remarks></remarks>
    Friend WithEvents btnClose As FZ_CustomControl.ImageButton
    Friend WithEvents ImageWindowS As FZ_FormBase.ImageWindowS
    ''' <summary>
    ''' 名称変更ボタン
    ''' </summary>
    ''' <remarks></remarks>
    Friend WithEvents btnRename As FZ_CustomControl.ImageButton
    Friend WithEvents ImagePanel1 As FZ_CustomControl.ImagePanel
    ''' <summary>
    ''' 追加ボタン
    ''' </summary>
    ''' <remarks></remarks>
    Friend WithEvents btnAdd As FZ_CustomControl.ImageButton
    ''' <summary>
    ''' 検索下ボタン
    ''' </summary>
    ''' <remarks></remarks>
    Friend WithEvents btnSearchDown As FZ_CustomControl.ImageButton
    ''' <summary>
    ''' 検索上ボタン
    ''' </summary>
    ''' <remarks></remarks>
    Friend WithEvents btnSearchUp As FZ_CustomControl.ImageButton
    ''' <summary>
    ''' トップボタン
    ''' </summary>
    ''' <remarks></remarks>
    Friend WithEvents btnTop As FZ_CustomControl.ImageButton
    ''' <summary>
    ''' ボトムボタン
    ''' </summary>
    ''' <remarks></remarks>
    Friend WithEvents btnBottom As FZ_CustomControl.ImageButton
    ''' <summary>
    ''' アップボタン
    ''' </summary>
    ''' <remarks></remarks>
    Friend WithEvents btnUp As FZ_CustomControl.ImageButton
    ''' <summary>
    ''' ダウンボタン
    ''' </summary>
    ''' <remarks></remarks>
    Friend WithEvents btnDown As FZ_CustomControl.ImageButton
    Friend WithEvents GroupPanel1 As FZ_CustomControl.GroupPanel
    Friend WithEvents chkSizeUnitlist As System.Windows.Forms.CheckBox
    Friend WithEvents chkSizeImgProc As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Designer-created timer; m_FlagTimerEnable and m_FlagFunc hold the state that goes with it.
    ''' </summary>
    Friend WithEvents timPolling As System.Windows.Forms.Timer
    ''' <summary>
    ''' WithEvents designer image lists, distinct from the private IconList24 and IconList40 fields
    ''' declared above.
    ''' </summary>
    Friend WithEvents ImageList24 As ImageList
    Friend WithEvents ImageList40 As ImageList

    Friend WithEvents btnNewFolder As FZ_CustomControl.ImageButton
    Friend WithEvents UnitFlow1 As FZ_CustomControl.UnitFlow
    Friend WithEvents chkShowGuide As System.Windows.Forms.CheckBox
    Friend WithEvents chkSelCnt As System.Windows.Forms.CheckBox
    Friend WithEvents tvwItemList As FZ_CustomControl.ItemTree
    Friend WithEvents btnChangeAllFigureLocate As FZ_CustomControl.ImageButton

    Friend WithEvents UnitFlow2 As FZ_CustomControl.UnitFlow

    Friend WithEvents cmbScene As System.Windows.Forms.ComboBox
    Friend WithEvents chkUseOtherScene As System.Windows.Forms.CheckBox

    Friend WithEvents btnSaveUnit As FZ_CustomControl.ImageButton
    Friend WithEvents btnLoadUnit As FZ_CustomControl.ImageButton
    Friend WithEvents btnUnitDisable As FZ_CustomControl.ImageButton

    Friend WithEvents lblRefScene As FZ_CustomControl.LabelEx

    ''' <summary>
    ''' Building the form runs InitializeComponent before any other code can reach the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Marked DebuggerNonUserCode, so the debugger steps over it by default.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container is disposed only on an explicit Dispose call (disposing is
        ' True) and only if it was created; on the finalizer path, managed objects are left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Always runs, whatever the value of disposing, so the base form releases its own
        ' resources on both paths.
        MyBase.Dispose(disposing)
    End Sub
End Class
