' Holds the designer-side half of the flow viewer form: cleanup of its component container, the
' controls it shows, and the fields it works with. The controls include image buttons for flow
' editing, search and file actions, an item tree, panels, scroll bars, a scroll timer, image lists
' and a context menu with per-unit items. Because the controls are declared WithEvents, any
' Handles clause in the class can bind to their events. The fields track save and load file names
' and results, saved scene and unit counts, drag and selection state, connector and subroutine
' start-line display lists, and scroll and split-window sizing.
Imports FZ_PanDASupport          ' New
Imports FZ_PanDASupport.ProcItemIdent
Imports FZ_PanDASupport.ProcItemIdentManager

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FlowViewerForm         ' 2016.08.18
    Inherits FZ_PanDAForm.FZ_PanDAForm

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit Dispose call, not when the finalizer
            ' passes disposing as False. The Nothing check covers a form whose designer never
            ' created the container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Because this call sits in Finally, the base form is still disposed even if releasing
            ' the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These controls are declared WithEvents, so reassigning one of these fields moves its Handles
    ''' bindings to the new control.
    ''' </summary>
    Friend WithEvents btnStartFlowEditer As FZ_CustomControl.ImageButton
    Friend WithEvents btnInsert As FZ_CustomControl.ImageButton
    Friend WithEvents btnAdd As FZ_CustomControl.ImageButton
    Friend WithEvents btnDelete As FZ_CustomControl.ImageButton
    Friend WithEvents DispPanel As System.Windows.Forms.Panel
    Friend WithEvents gpEditFlow As FZ_CustomControl.GroupPanel
    Friend WithEvents btnFlowChart As FZ_CustomControl.ImageButton
    Friend WithEvents btnPaste As FZ_CustomControl.ImageButton
    Friend WithEvents btnCopy As FZ_CustomControl.ImageButton
    Friend WithEvents btnRename As FZ_CustomControl.ImageButton
    Friend WithEvents btnSave As FZ_CustomControl.ImageButton
    Friend WithEvents btnSearchUp As FZ_CustomControl.ImageButton
    Friend WithEvents btnNewFolder As FZ_CustomControl.ImageButton
    Friend WithEvents btnLoad As FZ_CustomControl.ImageButton
    Friend WithEvents btnSearchDown As FZ_CustomControl.ImageButton
    Friend WithEvents tvwItemList As FZ_CustomControl.ItemTree
    Friend WithEvents grpSearch As FZ_CustomControl.GroupPanel
    Friend WithEvents btnAllView As FZ_CustomControl.ImageButton
    Friend WithEvents ImageList24 As System.Windows.Forms.ImageList
    Friend WithEvents ContextMenuFlow As System.Windows.Forms.ContextMenu
    Friend WithEvents cmnuRenameUnit As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuCopyUnit As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuPasteUnit As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuDeleteUnit As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuInsertFolder As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuSaveUnit As System.Windows.Forms.MenuItem
    Friend WithEvents cmnuLoadUnit As System.Windows.Forms.MenuItem
    Friend WithEvents btnClose As FZ_CustomControl.ImageButton
    Friend WithEvents pbStop As System.Windows.Forms.PictureBox
    Friend WithEvents ImageWindowS As FZ_FormBase.ImageWindowS
    Friend WithEvents pbFlowView As System.Windows.Forms.PictureBox
    Friend WithEvents btnMove As FZ_CustomControl.ImageButton
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handler can touch the controls
    ''' directly.
    ''' </summary>
    Friend WithEvents TimerScroll As System.Windows.Forms.Timer
    Friend WithEvents scrollBarV As System.Windows.Forms.VScrollBar
    Friend WithEvents scrollBarH As System.Windows.Forms.HScrollBar
    Friend WithEvents btnDisabled As FZ_CustomControl.ImageButton
    Friend WithEvents cmnuDisableUnit As System.Windows.Forms.MenuItem
    Friend WithEvents ImageListOKNG As System.Windows.Forms.ImageList
    Friend WithEvents ImageListMoveEdit As System.Windows.Forms.ImageList

#Region "Variables"
    Private manager As ProcItemIdentManager         ' New 2016.08.15
    Private SaveFileName As String                  ' 保存
    Private LoadFileName As String                  ' 読み込み
    Private SplitFileName As String                 ' 読み込み
    ''' <summary>
    ''' This field and the next hold integer result codes from the data check and the file load, so
    ''' callers can compare them after those steps.
    ''' </summary>
    Private checkRet As Integer                     ' データチェック後のリターン値を格納
    Private loadRet As Integer                      ' ファイル読み込み後のリターン値を格納
#Region "Save"
    Private saveSceneNo As Integer                                ' 保存データのSceneの数
    Private saveUnitNo As Integer                                 ' 保存データのUnitの数
    Private saveUnitCount As Integer                              ' 保存データの先頭Unitナンバー
#End Region
    Private folderIdent As String       ' フォルダの階層名
    Private rightClickUnitNo As Integer ' 右クリックしたユニット
    Private branchFile As String

    Private judgeFlg As Boolean         ' DragOver時のイベント抑止用フラグ

    ''' <summary>
    ''' Per its comment, this is set only for a selection made without Ctrl, which keeps it apart
    ''' from multi-selection.
    ''' </summary>
    Private selItem As ProcItemIdent        ' Ctrlキーを押さないで選択されたユニットのユニットキー     2016.09.06

    Private startPoint As Point         ' マウスの位置
    Private parentFolder As Unit_Base   ' 選択されているユニットのフォルダ 2016.08.18
    ''' <summary>
    ''' This list and the next are created with the form and public, so other code can fill them
    ''' without a Nothing check before first use.
    ''' </summary>
    Public connecterList As New List(Of Connecter)        ' コネクタ表示用リスト
    Public absUnitParaList As New List(Of AbsUnitPara)    ' サブルーチンの開始ライン表示用リスト
    Private mousePic As NormalUnit                      ' コピーユニット表示用
    Private displayPic As PictureBox                    ' ビューエリア
    Private offSize As Size                             ' ダイアログ呼び出し時のXYスケール
    Private keyControlShift As Boolean                  ' キー押下
    Public flowBmp As Bitmap                            ' スナップ用
    ''' <summary>
    ''' Width and height start at -1. No real control size is negative, so this value marks that no
    ''' split-window size has been recorded yet.
    ''' </summary>
    Private Split_Width As Integer = -1                 ' ウィンドウ分割時の表示エリアの幅
    Private Split_Height As Integer = -1                ' ウィンドウ分割時の表示エリアの高さ
    Private scrollPos As Point                          ' スクロール位置
    Private presentSize As Size                         ' 現在のサイズ
    ''' <summary>
    ''' These five arrays are declared without bounds and stay Nothing until assigned, so reading an
    ''' element or Length before then throws.
    ''' </summary>
    Private unitIdentListBlockStart() As String         ' ユニットアイデントリスト(Start)
    Private unitIdentListBlockEnd() As String           ' ユニットアイデントリスト(End) 
    Private unitIdentListBlockUnit() As String          ' ユニットアイデントリスト(Unit)
    Private unitIdentListBlockTask() As String          ' ユニットアイデントリスト(Task)              
    Private unitIdentListBlockUnitEnd() As String       ' ユニットアイデントリスト(UnitEnd)    
    ''' <summary>
    ''' This manager is public and left unassigned here, so it is Nothing until it is set.
    ''' </summary>
    Public resources As System.ComponentModel.ComponentResourceManager
#End Region

End Class
