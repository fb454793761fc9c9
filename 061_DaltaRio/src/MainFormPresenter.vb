' Presenter for the main editing window. It holds the Model and drives the flow of units, scene
' variables, system variables, side windows and test measurement. Each user command calls the
' model and then calls RaiseUpdate with UPDATE_TYPE bit flags; RaiseUpdate passes the same mask to
' the sub-presenters so each view redraws only the parts named in it. The constructor runs
' Initialize before any sub-presenter exists. FormLoad must then create the sub-presenters before
' LoadSetting, because LoadSetting pushes the icon size into them. File, save and reload work runs
' through a ProgressForm bound to a BackgroundWorker, whose DoWork handler stores a
' ProgressForm.Result holding the model's Boolean. The scene-variable and system-variable members
' mirror each other and share the filter history, the edit-row marker and the flag that asks for a
' variable-reference check.
Imports FZ_FormBase.FZ_FormBase
Imports FZ_PanDAForm.FZ_PanDAForm
Imports DaltaRio.MessageMgr
Imports FZ_CustomControl
Imports VariableManager
Imports FZ_PanDASupport
Imports AppFrameLib

Partial Public Class MainFormPresenter
    Inherits PanDAPresenter

    ''' <summary>
    ''' Carries the unit number and target path into m_unitSaveWorker_DoWork. ProgressForm hands it
    ''' to the worker as e.Argument, and the handler casts it back with CType, so the type here must
    ''' match that cast.
    ''' </summary>
    Private Structure UnitSaveArgs
        Public UnitNo As Integer
        Public FilePath As String

        ''' <summary>
        ''' ユニットの保存パラメータ
        ''' </summary>
        ''' <param name="no">ユニット番号</param>
        ''' <param name="path"></param>
        ''' <remarks></remarks>
        Public Sub New(ByVal no As Integer, ByVal path As String)
            UnitNo = no
            FilePath = path
        End Sub
    End Structure

    ''' <summary>
    ''' Same shape as UnitSaveArgs. It has its own type so that the cast in m_unitLoadWorker_DoWork
    ''' matches only what LoadUnit passes.
    ''' </summary>
    Private Structure UnitLoadArgs
        Public UnitNo As Integer
        Public FilePath As String

        ''' <summary>
        ''' ユニットの読み込みパラメータ
        ''' </summary>
        ''' <param name="no">ユニット番号</param>
        ''' <param name="path"></param>
        ''' <remarks></remarks>
        Public Sub New(ByVal no As Integer, ByVal path As String)
            UnitNo = no
            FilePath = path
        End Sub
    End Structure

    ''' <summary>
    ''' Used for both directions: the save methods pass it to m_varSaveWorker and the load methods
    ''' pass it to m_varLoadWorker. VariableKind picks the scene or system branch in each handler.
    ''' For system variables, the file extension of FilePath then picks the format.
    ''' </summary>
    Private Structure VariableSaveArgs
        Public VariableKind As VariableKind
        Public FilePath As String

        ''' <summary>
        ''' バリアブルの保存パラメータ
        ''' </summary>
        ''' <param name="kind">変数種別</param>
        ''' <param name="path"></param>
        ''' <remarks></remarks>
        Public Sub New(ByVal kind As VariableKind, ByVal path As String)
            VariableKind = kind
            FilePath = path
        End Sub
    End Structure

    Private Const SETTINGFILE As String = "FZ-Flow_setting.xml"
    ''' <summary>
    ''' Used only as the MaxLength of the variable name dialogs in this class, so a typed variable
    ''' name is capped at 100 characters.
    ''' </summary>
    Private Const PASTE_COUNT_MAX As Integer = 100
    ''' <summary>
    ''' Key passed to ShowConfirmDialogCheck and ClearMessageBoxCheckFlag in DeleteUnits. The
    ''' checked state of the group-delete confirmation is kept under this key across the loop and
    ''' cleared before and after it.
    ''' </summary>
    Private Const DLG_ID_UNITDELETE As String = "FolderDelete"
    ''' <summary>
    ''' Pixel edge lengths that GetIconSize turns into square tool strip image sizes: 32x32 for
    ''' Large and 16x16 for Small.
    ''' </summary>
    Private Const ICONSIZE_LARGE = 32
    Private Const ICONSIZE_SMALL = 16

    ''' <summary>
    ''' ページ表示状態
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum Page
        ''' <summary>
        ''' Initialize picks SystemVar in BaseSystemVar mode and Flow otherwise. SelectedTabPage
        ''' uses the value to decide whether the right side window may open.
        ''' </summary>
        Flow
        SceneVar
        SystemVar
    End Enum

    ''' <summary>
    ''' アイコンサイズ
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum IconStyle
        ''' <summary>アイコンサイズ16</summary>
        Small = 0
        ''' <summary>アイコンサイズ32</summary>
        Large = 1
    End Enum

    ''' <summary>
    ''' バリアブル種別
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum VariableKind
        ''' <summary>
        ''' Branch selector read by the variable save and load workers. Scene always uses the
        ''' CSV-style export or import; System chooses by file extension.
        ''' </summary>
        Scene
        System
    End Enum

    ''' <summary>
    ''' The one model instance. It is passed to every sub-presenter created in FormLoad, so all of
    ''' them read and write the same data.
    ''' </summary>
    Private m_model As Model
    ''' <summary>
    ''' Stays Nothing until FormLoad. RaiseUpdate, Initialize and the measure commands check for
    ''' Nothing because they can run before FormLoad; most other members use these fields directly.
    ''' </summary>
    Private m_procItemPresenter As ProcItemListPresenter
    Private m_linkUnitPresenter As LinkUnitPresenter
    Private m_testMeasurePresenter As TestMeasurePresenter
    Private m_flowDiagramPresenter As FlowDiagramPresenter
    Private m_unitProperty As UnitPropertyPresenter
    Private m_sceneMaintenance As SceneMaintenancePresenter
    ''' <summary>
    ''' Autocomplete source shared by the scene and system filter dialogs. An entry is added only
    ''' when it is not already present, and nothing in this class removes entries.
    ''' </summary>
    Private m_filterHistory As List(Of String)
    ''' <summary>
    ''' Fixed at construction. It decides the first page in Initialize and which lists FormLoad
    ''' leaves out of the first refresh.
    ''' </summary>
    Private m_viewMode As Program.Mode
    ''' <summary>
    ''' Set only when the mode is Template; otherwise Nothing, which makes
    ''' TemplateNameWithoutExtension return "" and SaveTemplate return False.
    ''' </summary>
    Private m_template As String
    ''' <summary>
    ''' Set only when the mode is BaseSystemVar; otherwise Nothing, which makes
    ''' BaseSystemVarNameWithoutExtension return "" and SaveBaseSystemVariables return False.
    ''' </summary>
    Private m_baseSystemVar As String
    ''' <summary>
    ''' Set to True when the scene template or macro library manager is launched, and never reset
    ''' here. Until then TemplateMgrOpened and both macro library checks return False without asking
    ''' the model.
    ''' </summary>
    Private m_templateOpened As Boolean
    ''' <summary>
    ''' Set to True by ExecuteBaseSysVarManager and never reset here. BaseSysVarMgrOpened returns
    ''' False until it is set.
    ''' </summary>
    Private m_baseSysVarOpened As Boolean
    ''' <summary>
    ''' Internal name of the variable being copied or renamed. The dialog's TextValidating handlers
    ''' read it while the dialog is open, so it must be set before ShowDialog.
    ''' </summary>
    Private m_beforeName As String
    ''' <summary>
    ''' Numbers of units whose setup was opened through SetupUnit2. Entries are added in SetupUnit
    ''' and BeginEditUnit and removed in EndSetupUnit or when SetupUnit2 fails. The SelectedUnitNo
    ''' setter reads the list to reopen a unit's setup.
    ''' </summary>
    Private m_editUnitList As List(Of Integer)
    ''' <summary>
    ''' Reentrancy guard held while SetupUnit or BeginEditUnit runs; every exit path sets it back to
    ''' False. While it is True, the SelectedUnitNo setter does not call SetupUnit2.
    ''' </summary>
    Private m_uiShowing As Boolean

    ''' <summary>
    ''' Derived from m_toolStripIconStyle through GetIconSize and copied into the four
    ''' sub-presenters. The dialogs opened here also take it as their ToolStripImageSize.
    ''' </summary>
    Private m_toolStripIconSize As Size
    Private m_toolStripIconStyle As IconStyle
    Private m_toolStripTextDisp1 As Boolean
    Private m_toolStripTextDisp2 As Boolean
    ''' <summary>
    ''' Frame size persisted as the Width and Height settings. The Size property and SetBounds raise
    ''' a Frame update only when it really changes.
    ''' </summary>
    Private m_regionSize As Size

    ' フロー図チップ
    Private m_page As Page

    ' フロー図属性
    Private m_copiedUnitNo As List(Of Integer)
    ''' <summary>
    ''' Row height of flow items in pixels, persisted as "ItemHight" with a default of 45. It also
    ''' sizes the drag image in UnitFlowDragEffectStart.
    ''' </summary>
    Private m_itemHight As Integer


    ''' <summary>
    ''' Multi-select mode of the flow. Changing it refreshes the flow tools, the flow list and the
    ''' tool menu.
    ''' </summary>
    Private m_isMulti As Boolean

    ' シナリオバリアブル属性
    Private m_scVarSelectedIndex As Integer
    Private m_scFilter As String
    Private m_scSortAscend As Boolean
    ''' <summary>
    ''' While True, the scene dialog editors and the sort commands do nothing, and the in-grid
    ''' Check* methods validate values. While False, those checks return True at once.
    ''' </summary>
    Private m_scEditMode As Boolean

    ' システムバリアブル属性
    Private m_sysVarSelectedIndex As Integer
    Private m_sysFilter As String
    Private m_sysSortAscend As Boolean
    Private m_sysEditMode As Boolean

    '変数パレットの変更を受けるフィールド
    Private m_editRow As Integer

    ' 変数のチェックを行う
    Private m_requiredVariableCheck As Boolean

    ' テスト測定結果の表示
    Private m_measureResult As TestMeasureResult

    ' サイドウィンドウ
    Private m_rightWindowOpened As Boolean
    ''' <summary>
    ''' Right side window flags. SelectedTabPage closes and locks the right window on variable
    ''' pages, and unit setup locks both side windows.
    ''' </summary>
    Private m_rightWindowCanOpen As Boolean
    Private m_leftWindowOpened As Boolean
    Private m_leftWindowCanOpen As Boolean

    ''' <summary>
    ''' Drag state of the flow. The setter tells the flow diagram presenter to refresh its tools on
    ''' each change.
    ''' </summary>
    Private m_isDrag As Boolean

    ' ユニットフローのアイコンをドラッグで移動するか
    Private m_unitFlowDrag As Boolean
    Private m_unitFlowDragShown As Boolean
    Private m_dragImage As ImageList

    ''' <summary>
    ''' filePath is the template (Template mode) or base system variable file (BaseSystemVar
    ''' mode) that SaveTemplate and SaveBaseSystemVariables write back to.
    ''' </summary>
    Public Sub New(ByVal model As Model, ByVal mode As Program.Mode, ByVal filePath As String)
        ' Stores the model and mode. The file path is kept only in the field for the matching
        ' mode, so in Normal mode it is dropped.
        m_model = model
        m_viewMode = mode
        If mode = Program.Mode.Template Then m_template = filePath
        If mode = Program.Mode.BaseSystemVar Then m_baseSystemVar = filePath
        m_filterHistory = New List(Of String)
        m_editUnitList = New List(Of Integer)
        m_dragImage = New ImageList
        m_leftWindowCanOpen = True
        ' Assigning these WithEvents fields attaches the Handles-declared DoWork methods, so the
        ' workers must exist before any ProgressForm uses them.
        m_unitSaveWorker = New System.ComponentModel.BackgroundWorker
        m_unitLoadWorker = New System.ComponentModel.BackgroundWorker
        m_varSaveWorker = New System.ComponentModel.BackgroundWorker
        m_varLoadWorker = New System.ComponentModel.BackgroundWorker
        m_saveDataWorker = New System.ComponentModel.BackgroundWorker
        m_reloadAllWorker = New System.ComponentModel.BackgroundWorker
        ' Runs before FormLoad, so its sub-presenter calls are skipped by the Nothing checks.
        ' Setting CopiedParamVar to Nothing here clears the system clipboard.
        Initialize()
    End Sub

    ''' <summary>
    ''' Reads the view settings that SaveUISetting stores; the designer's values are the defaults.
    ''' </summary>
    Private Sub LoadSetting()
        ' Called before any GetSerializeParameter read in this method.
        m_model.Load()
        ' The style is stored as an integer string with "0" (Small) as default; for example, a
        ' stored "1" gives Large and then a 32x32 size. CInt throws on a non-numeric stored value.
        ' A number outside the enum makes GetIconSize return Size.Empty.
        m_toolStripIconStyle = CType(CInt(m_model.GetSerializeParameter("MainForm", "IconStyle", "0")), IconStyle)
        m_toolStripIconSize = GetIconSize(m_toolStripIconStyle)
        ' Needs the sub-presenters, so LoadSetting can only run after FormLoad has created them.
        m_linkUnitPresenter.ToolStripImageSize = m_toolStripIconSize
        m_procItemPresenter.ToolStripImageSize = m_toolStripIconSize
        m_flowDiagramPresenter.ToolStripImageSize = m_toolStripIconSize
        m_testMeasurePresenter.ToolStripImageSize = m_toolStripIconSize
        ' The key is spelled "ItemHight" and must match SaveUISetting for the value to round-trip.
        m_itemHight = CInt(m_model.GetSerializeParameter("MainForm", "ItemHight", "45"))
        ' The defaults are the view's current width and height, so before anything has been saved
        ' the frame keeps its designed size.
        m_regionSize = New Size(CInt(m_model.GetSerializeParameter("MainForm", "Width", View.Width.ToString())), _
                                CInt(m_model.GetSerializeParameter("MainForm", "Height", View.Height.ToString())))
        m_testMeasurePresenter.LoadSetting()
    End Sub

    ''' <summary>
    ''' フォームのロード時に発生します
    ''' </summary>
    ''' <remarks>
    ''' データの初期化とフォームの初期位置、サイズを設定します。
    ''' </remarks>
    Public Sub FormLoad()
        'プレゼンタの取得
        m_procItemPresenter = New ProcItemListPresenter(m_model, Me)
        ' The sub-presenters are created before LoadSetting because LoadSetting writes the icon
        ' size into them.
        m_linkUnitPresenter = New LinkUnitPresenter(m_model, Me)
        m_testMeasurePresenter = New TestMeasurePresenter(m_model, Me)
        m_flowDiagramPresenter = New FlowDiagramPresenter(m_model, Me)
        m_unitProperty = New UnitPropertyPresenter(m_model, Me)
        m_sceneMaintenance = New SceneMaintenancePresenter(m_model, Me)

        LoadSetting()

        '表示更新
        Select Case m_viewMode
            ' ALL with SceneVarList (&H1) and SystemVarList (&H10) cleared, so the variable lists
            ' are not built until their page is shown.
            Case Program.Mode.Normal
                RaiseUpdate(UPDATE_TYPE.ALL And Not (UPDATE_TYPE.SceneVarList Or UPDATE_TYPE.SystemVarList))
            Case Program.Mode.Template
                RaiseUpdate(UPDATE_TYPE.ALL And Not (UPDATE_TYPE.SceneVarList Or UPDATE_TYPE.SystemVarList))
            ' Base-system-variable mode keeps SystemVarList and drops FlowList, because Initialize
            ' already selected the system variable page.
            Case Program.Mode.BaseSystemVar
                RaiseUpdate(UPDATE_TYPE.ALL And Not (UPDATE_TYPE.SceneVarList Or UPDATE_TYPE.FlowList))
        End Select

    End Sub

    ''' <summary>
    ''' 表示更新
    ''' </summary>
    ''' <remarks></remarks>
    <Flags()> _
    Public Enum UPDATE_TYPE As Integer
        ''' <summary>
        ''' Bit flags that views test to decide what to redraw; callers combine them with Or.
        ''' </summary>
        None = &H0
        SceneVarList = &H1
        SceneVarTool = &H2
        SceneRowUpdate = &H4
        SystemVarList = &H10
        SystemVarTool = &H20
        SystemRowUpdate = &H40
        FlowList = &H100
        FlowSelect = &H200
        UnitPropertyTable = &H400
        UnitPropertyValue = &H800
        UnitPropertyInit = &H1000
        ''' <summary>
        ''' Separate high bit &amp;H400000, outside the ascending order of the neighbouring values.
        ''' </summary>
        UnitProperryFrame = &H400000
        ToolMenu = &H2000
        ParamSelect = &H4000
        ParamArea = &H8000
        SceneList = &H10000
        SceneListWindow = &H20000
        Frame = &H100000
        SideWindow = &H200000

        ''' <summary>
        ''' Every bit except SceneRowUpdate (&amp;H4) and SystemRowUpdate (&amp;H40); for example,
        ''' Not &amp;H44 sets all other bits. A full refresh therefore never asks for a single-row
        ''' redraw, and row updates are raised on their own after m_editRow is set.
        ''' </summary>
        ALL = Not (SceneRowUpdate Or SystemRowUpdate)
    End Enum

    ''' <summary>
    ''' 表示更新通知
    ''' </summary>
    ''' <param name="type"></param>
    ''' <remarks></remarks>
    Public Overloads Sub RaiseUpdate(ByVal type As Integer)
        ' The base class gets the update first. Then the unit property and scene maintenance
        ' presenters receive the same mask, each only if it has already been created.
        MyBase.RaiseUpdate(type)
        'サブプレゼンターにも表示更新
        If Not m_unitProperty Is Nothing Then
            m_unitProperty.RaiseUpdate(type)
        End If
        If Not m_sceneMaintenance Is Nothing Then
            m_sceneMaintenance.RaiseUpdate(type)
        End If
        If Not m_procItemPresenter Is Nothing Then
            ' The masked value converts to True when the SceneList bit is set; the process item
            ' presenter reacts to no other flag.
            If type And UPDATE_TYPE.SceneList Then
                m_procItemPresenter.UpdateSceneList()
            End If
        End If
    End Sub

    ''' <summary>
    ''' テスト測定ウィンドウを取得
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property TestMeasureWindow() As Form
        Get
            ' Returns the sub-presenter's form, so it needs FormLoad to have run first.
            Return m_testMeasurePresenter.View
        End Get
    End Property

    ''' <summary>
    ''' プロセスアイテムウィンドウを取得
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property ProcItemWindow() As Form
        Get
            Return m_procItemPresenter.View
        End Get
    End Property

    ''' <summary>
    ''' シーンメンテナンスウィンドウを取得
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property SceneMaintenanceWindow() As Form
        Get
            Return m_sceneMaintenance.View
        End Get
    End Property

    ''' <summary>
    ''' テスト測定の表示更新
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Update_TestMeasureWindow()
        m_testMeasurePresenter.UpdateDisplay()
    End Sub

    ''' <summary>
    ''' スルーモード
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Property ThroughMode() As Boolean
        Get
            ' Passed straight through to the test measure presenter with no display update here.
            Return m_testMeasurePresenter.ThroughMode
        End Get
        Set(ByVal value As Boolean)
            m_testMeasurePresenter.ThroughMode = value
        End Set
    End Property

    ''' <summary>
    ''' 測定
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Measure()
        ' The Nothing check makes measurement commands do nothing before FormLoad.
        If Not m_testMeasurePresenter Is Nothing Then
            m_testMeasurePresenter.Measure()
        End If
    End Sub

    ''' <summary>
    ''' 次へ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub MeasureNext()
        If Not m_testMeasurePresenter Is Nothing Then
            m_testMeasurePresenter.Next()
        End If
    End Sub

    ''' <summary>
    ''' 前に戻る
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub MeasurePrevious()
        If Not m_testMeasurePresenter Is Nothing Then
            m_testMeasurePresenter.Previous()
        End If
    End Sub

    ''' <summary>
    ''' サイズ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Size() As Size
        Get
            Return m_regionSize
        End Get
        Set(ByVal value As Size)
            ' Returns early when unchanged, so setting the same size raises no Frame update.
            If m_regionSize = value Then Exit Property
            m_regionSize = value
            RaiseUpdate(UPDATE_TYPE.Frame)
        End Set
    End Property

    ''' <summary>
    ''' 範囲の設定
    ''' </summary>
    ''' <param name="rect"></param>
    ''' <remarks></remarks>
    Public Sub SetBounds(ByVal rect As Rectangle)
        ' Only the rectangle's width and height are used; its location is ignored.
        Dim newSize As New Size(rect.Width, rect.Height)
        If Not m_regionSize = newSize Then
            m_regionSize = newSize
            RaiseUpdate(UPDATE_TYPE.Frame)
        End If
        ' The test measure region is updated on every call, even when the size did not change.
        If Not m_testMeasurePresenter Is Nothing Then
            m_testMeasurePresenter.UpdateRegion()
        End If
    End Sub

    ''' <summary>
    ''' ビュー設定を保存する
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SaveUISetting()
        ' Writes the same "MainForm" keys that LoadSetting reads. The icon style is stored as its
        ' integer value so that the CInt in LoadSetting can parse it back.
        m_model.SetSerializeParameter("MainForm", "IconStyle", CInt(m_toolStripIconStyle).ToString())
        m_model.SetSerializeParameter("MainForm", "ItemHight", m_itemHight.ToString())
        ' FlowRegion
        m_model.SetSerializeParameter("MainForm", "Width", m_regionSize.Width.ToString())
        m_model.SetSerializeParameter("MainForm", "Height", m_regionSize.Height.ToString())
        ' TestMeasureRegion
        m_testMeasurePresenter.SaveSetting()

    End Sub

    ''' <summary>
    ''' 初期化
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Initialize()
        ' フロー図チップ
        If m_viewMode = Program.Mode.BaseSystemVar Then
            m_page = Page.SystemVar
        Else
            m_page = Page.Flow
        End If

        ' フロー図
        m_copiedUnitNo = New List(Of Integer)
        m_isMulti = False

        'クリップボード
        CopiedParamVar = Nothing

        ' シナリオバリアブル
        m_scVarSelectedIndex = -1
        m_scFilter = ""
        m_scSortAscend = True
        m_scEditMode = False

        ' システムバリアブル
        m_sysVarSelectedIndex = -1
        m_sysFilter = ""
        m_sysSortAscend = True
        m_sysEditMode = False

        '変数パレットの変更を受けるフィールド
        m_editRow = -1

        ' 変数のチェックを行う
        m_requiredVariableCheck = True

        ' テスト測定
        m_measureResult = New TestMeasureResult(Nothing)

        ' サイドウィンドウ
        m_rightWindowCanOpen = True

        ' The Nothing checks matter only on the constructor call, which runs before FormLoad.
        If Not m_procItemPresenter Is Nothing Then
            m_procItemPresenter.Initialize()
        End If
        If Not m_linkUnitPresenter Is Nothing Then
            m_linkUnitPresenter.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' allコマンドによる状態設定
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub InitializeState()
        ' After the reset, the flow and the measure display are rebuilt before the full refresh,
        ' so views redraw from current data.
        Initialize()
        If Not m_flowDiagramPresenter Is Nothing Then
            m_flowDiagramPresenter.UpdateFlow()
        End If
        If Not m_testMeasurePresenter Is Nothing Then
            m_testMeasurePresenter.UpdateDisplay()
        End If
        RaiseUpdate(UPDATE_TYPE.ALL)
    End Sub

    ''' <summary>
    ''' モードを取得
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Mode() As Program.Mode
        Get
            Return m_viewMode
        End Get
    End Property

    ''' <summary>
    ''' データの保存
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SaveData()
        ' Only an explicit No aborts; any other dialog result goes on to save.
        If ShowConfirmDialog(View, "messageSaveData", "MessageInfomationTitle") = DialogResult.No Then
            Exit Sub
        End If
        ' The model save runs on m_saveDataWorker behind a progress dialog, and a Cancel result is
        ' reported as a save error.
        Using prgForm As New ProgressForm(m_saveDataWorker, Nothing)
            prgForm.Text = MessageMgr.GetText("ProgresTitle")
            If prgForm.ShowDialog(View) = DialogResult.Cancel Then
                ShowErrorDialog(View, "errorSaveData", "MessageErrorTitle")
            End If
        End Using
    End Sub

    ''' <summary>
    ''' テンプレートシーンの名前を取得
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property TemplateNameWithoutExtension() As String
        Get
            ' Returns "" outside Template mode, where no template path was given.
            If m_template Is Nothing Then Return ""
            Return System.IO.Path.GetFileNameWithoutExtension(m_template)
        End Get
    End Property

    ''' <summary>
    ''' テンプレートシーンの保存
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SaveTemplate() As Boolean
        ' Returns False without calling the model when no template path was given.
        If m_template Is Nothing Then Return False
        Return m_model.SaveTemplateScene(m_template)
    End Function

    ''' <summary>
    ''' シーングループテンプレートマネージャの起動
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ExecuteSceneGroupTemplateManager() As Boolean
        Return m_model.ExecuteSceneGroupTemplateManager()
    End Function

    ''' <summary>
    ''' シーンテンプレートマネージャの起動
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ExecuteSceneTemplateManager() As Boolean
        ' The flag is set before launching, so TemplateMgrOpened can query whether the manager
        ' still exists afterwards.
        m_templateOpened = True
        Return m_model.ExecuteSceneTemplateManager()
    End Function

    ''' <summary>
    ''' Returns False until a manager has been launched from here, and after that whatever
    ''' TemplateManagerExist reports.
    ''' </summary>
    Public Function TemplateMgrOpened() As Boolean
        If Not m_templateOpened Then Return False
        Return m_model.TemplateManagerExist()
    End Function

    Public Function ExecuteMacroLibManager() As Boolean
        ' Sets the same flag as ExecuteSceneTemplateManager, so launching either manager enables
        ' all checks that read it.
        m_templateOpened = True
        Return m_model.ExecuteMacroLibManager()
    End Function

    ''' <summary>
    ''' Same logic as MacroLibraryManagerOpened: False until the flag is set, then the model's
    ''' existence check.
    ''' </summary>
    Public Function MacroLibMgrOpened() As Boolean
        If Not m_templateOpened Then Return False
        Return m_model.MacroLibManagerExist()
    End Function

    Public Function ExecuteLayoutGalleryManager() As Boolean
        Return m_model.ExecuteLayoutGalleryManager
    End Function

    Public Function ExecuteDialogGalleryManager() As Boolean
        Return m_model.ExecuteDialogGalleryManager
    End Function

    ''' <summary>
    ''' ベースシステムバリアブルの名前を取得
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property BaseSystemVarNameWithoutExtension() As String
        Get
            If m_baseSystemVar Is Nothing Then Return ""
            Return System.IO.Path.GetFileNameWithoutExtension(m_baseSystemVar)
        End Get
    End Property

    ''' <summary>
    ''' ベースシステムバリアブルの保存
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SaveBaseSystemVariables() As Boolean
        ' Returns False without calling the model outside BaseSystemVar mode.
        If m_baseSystemVar Is Nothing Then Return False
        Return m_model.SaveBaseSystemVariables(m_baseSystemVar)
    End Function

    ''' <summary>
    ''' ベースシステムバリアブルマネージャの起動
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ExecuteBaseSysVarManager() As Boolean
        m_baseSysVarOpened = True
        Return m_model.ExecuteBaseSysVarManager()
    End Function

    ''' <summary>
    ''' False until ExecuteBaseSysVarManager has run at least once, then the model's existence
    ''' check.
    ''' </summary>
    Public Function BaseSysVarMgrOpened() As Boolean
        If Not m_baseSysVarOpened Then Return False
        Return m_model.BaseSysVarManagerExist()
    End Function

    Public Function MacroLibraryManagerOpened() As Boolean
        If Not m_templateOpened Then Return False
        Return m_model.MacroLibManagerExist()
    End Function

    ''' <summary>
    ''' 設定をすべて再起動
    ''' </summary>
    ''' <remarks></remarks>
    Public Function ReloadAll() As Boolean
        ' The reload runs on m_reloadAllWorker. If the dialog ends in Cancel, this returns False
        ' with view state untouched.
        Using prgForm As New ProgressForm(m_reloadAllWorker, Nothing)
            prgForm.Text = MessageMgr.GetText("ProgresTitle")
            If prgForm.ShowDialog(View) = DialogResult.Cancel Then Return False
        End Using

        ' On success, does the same reset as InitializeState, but calls the sub-presenters without
        ' Nothing checks.
        Initialize()
        m_flowDiagramPresenter.UpdateFlow()
        m_testMeasurePresenter.UpdateDisplay()
        RaiseUpdate(UPDATE_TYPE.ALL)
        Return True
    End Function

    ''' <summary>
    ''' シーングループ再起動
    ''' </summary>
    ''' <remarks></remarks>
    Public Function ReloadSceneGroup() As Boolean
        ' Runs synchronously, without a progress dialog. On failure it returns False before any
        ' view state is reset.
        Dim result = m_model.ReloadSceneGroup()
        If Not result Then Return False
        Initialize()
        m_flowDiagramPresenter.UpdateFlow()
        m_testMeasurePresenter.UpdateDisplay()
        RaiseUpdate(UPDATE_TYPE.ALL)
        Return True
    End Function


    ''' <summary>
    ''' システムバリアブル再起動
    ''' </summary>
    ''' <remarks></remarks>
    Public Function ReloadSystemVariable() As Boolean
        ' Reloading system variables leaves the flow and scene state alone, so only the system
        ' list and toolbar are refreshed.
        Dim result = m_model.ReloadSystemVariable()
        If Not result Then Return False
        RaiseUpdate(UPDATE_TYPE.SystemVarList Or UPDATE_TYPE.SystemVarTool)
        Return True
    End Function

    ''' <summary>
    ''' タブページ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property SelectedTabPage() As Page
        Get
            Return m_page
        End Get
        Set(ByVal value As Page)
            ' Returns early when unchanged, so reselecting the current page causes no refresh.
            If m_page = value Then Exit Property
            ' Every page change redraws the frame and the side windows. For example, moving to
            ' SceneVar raises &H100000 Or &H200000 Or &H1.
            Dim type As UPDATE_TYPE = UPDATE_TYPE.Frame Or UPDATE_TYPE.SideWindow

            m_page = value
            Select Case m_page
                Case Page.Flow
                    ' Back on the flow page the right window may open again, but it is not
                    ' reopened here.
                    m_rightWindowCanOpen = True
                Case Page.SceneVar
                    type = type Or UPDATE_TYPE.SceneVarList
                    ' Variable pages close the right window and block it from opening while they
                    ' are shown.
                    m_rightWindowOpened = False
                    m_rightWindowCanOpen = False
                Case Page.SystemVar
                    type = type Or UPDATE_TYPE.SystemVarList
                    m_rightWindowOpened = False
                    m_rightWindowCanOpen = False
            End Select
            RaiseUpdate(type)
        End Set
    End Property

    ''' <summary>
    ''' テスト測定時間
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property MeasureTime() As TestMeasureResult
        Get
            Return m_measureResult
        End Get
    End Property

    ''' <summary>
    ''' テスト測定による測定
    ''' </summary>
    ''' <param name="procTime"></param>
    ''' <remarks></remarks>
    Public Sub TestMeasure(ByVal procTime As TestMeasureResult)
        ' The new result replaces the old one. The unit property values are always redrawn, and
        ' the list of whichever variable page is showing is added so its values are redrawn too.
        m_measureResult = procTime

        ' UpdateType
        Dim type As UPDATE_TYPE = UPDATE_TYPE.UnitPropertyValue

        If m_page = Page.SceneVar Then
            type = type Or UPDATE_TYPE.SceneVarList
        End If
        If m_page = Page.SystemVar Then
            type = type Or UPDATE_TYPE.SystemVarList
        End If

        ' The flow diagram picks up the new times before the views are told to redraw.
        m_flowDiagramPresenter.UpdateUnitMeasureTime()
        RaiseUpdate(type)

    End Sub

    ''' <summary>
    ''' 単体ユニットの測定を行う
    ''' </summary>
    ''' <param name="unitNo"></param>
    ''' <param name="miliTime"></param>
    ''' <remarks></remarks>
    Public Sub UnitMeasure(ByVal unitNo As Integer, ByVal miliTime As Integer)
        ' Updates only this unit's judge and time in the existing result, so m_measureResult must
        ' not be Nothing; Initialize guarantees that.
        m_measureResult.RefreshUnitJudge(unitNo)
        m_measureResult.SetMeasureTime(unitNo, miliTime)

        ' UpdateType
        Dim type As UPDATE_TYPE = UPDATE_TYPE.UnitPropertyValue

        If m_page = Page.SceneVar Then
            type = type Or UPDATE_TYPE.SceneVarList
        End If
        If m_page = Page.SystemVar Then
            type = type Or UPDATE_TYPE.SystemVarList
        End If

        m_flowDiagramPresenter.UpdateUnitMeasureTime()
        RaiseUpdate(type)
    End Sub

    ''' <summary>
    ''' シーンメンテナンスの実行
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ShowSceneMaintenance()
        ' After the modal dialog closes, the model and the view state are fully reinitialized
        ' whatever the dialog returned.
        Using frm As New SceneMaintenance
            frm.ToolStripImageSize = m_toolStripIconSize
            frm.ShowDialog(View)
            m_model.Initialize()
            Initialize()
            m_flowDiagramPresenter.UpdateFlow()
            RaiseUpdate(UPDATE_TYPE.ALL)
        End Using
    End Sub

    ''' <summary>
    ''' 新シーン追加
    ''' </summary>
    ''' <param name="sceneNo"></param>
    ''' <remarks></remarks>
    Public Sub AddNewScene(ByVal sceneNo As Integer, ByVal template As String)
        ' On failure an error is shown and nothing is refreshed.
        Dim result = m_model.AddNewScene(sceneNo, template)
        If Not result Then
            ShowErrorDialog(View, "ErrorFailedExec3", "MessageErrorTitle")
            Exit Sub
        End If
        ' When the new scene is not the current one, only the scene list is refreshed; for
        ' example, adding scene 5 while scene 3 is open. Adding over the current scene runs the
        ' full InitializeState.
        If sceneNo <> m_model.GetSceneNo() Then
            RaiseUpdate(UPDATE_TYPE.SceneList Or UPDATE_TYPE.SceneListWindow)
        Else
            InitializeState()
        End If
    End Sub

    ''' <summary>
    ''' シーン追加通知の受信
    ''' </summary>
    ''' <param name="sceneNo"></param>
    ''' <remarks></remarks>
    Public Sub ReceiveSceneAddedEvent(ByVal sceneNo As Integer)
        ' Applies the same rule as AddNewScene for a scene added elsewhere: full reset only when
        ' the added scene is the current one.
        Dim scNo = m_model.GetSceneNo()
        If sceneNo <> scNo Then
            RaiseUpdate(UPDATE_TYPE.SceneList Or UPDATE_TYPE.SceneListWindow)
        Else
            InitializeState()
        End If
    End Sub

    ''' <summary>
    ''' シーンの変更
    ''' </summary>
    ''' <param name="sceneNo"></param>
    ''' <remarks></remarks>
    Public Sub ChangeScene(ByVal sceneNo As Integer)
        ' Switching scenes closes the left side window and rebuilds all state for the new scene.
        m_model.ChangeScene(sceneNo)
        m_leftWindowOpened = False
        Initialize()
        m_flowDiagramPresenter.UpdateFlow()
        m_testMeasurePresenter.UpdateDisplay()

        RaiseUpdate(UPDATE_TYPE.ALL)
    End Sub

    ''' <summary>
    ''' シーンクリア
    ''' </summary>
    ''' <param name="sceneNo"></param>
    ''' <remarks></remarks>
    Public Sub ClearScene(ByVal sceneNo As Integer)
        ' The current scene number is read before clearing, so the comparison below uses the scene
        ' that was open.
        Dim scNo = m_model.GetSceneNo()
        Dim result = m_model.ClearScene(sceneNo)

        ' A failed clear still goes on to refresh, so the view shows whatever state the model is
        ' left in.
        If Not result Then
            ShowErrorDialog(View, "MaintenanceClearError1", "MessageErrorTitle")
        End If

        If sceneNo <> scNo Then
            RaiseUpdate(UPDATE_TYPE.SceneList Or UPDATE_TYPE.SceneListWindow)
        Else
            InitializeState()
        End If

    End Sub

    ''' <summary>
    ''' シーンコピー
    ''' </summary>
    ''' <param name="sourceSceneNo"></param>
    ''' <param name="destSceneNo"></param>
    ''' <remarks></remarks>
    Public Sub CopyScene(ByVal sourceSceneNo As Integer, ByVal destSceneNo As Integer)
        Dim result = m_model.CopyScene(sourceSceneNo, destSceneNo)
        If Not result Then
            ShowErrorDialog(View, "MaintenanceSaveError1", "MessageErrorTitle")
        End If
        ' The memory check runs whether or not the copy succeeded.
        m_model.CheckMemoryRemain()

        ' Only a copy into the current scene needs the full reset; a copy into any other scene
        ' refreshes just the scene list.
        If destSceneNo <> m_model.GetSceneNo() Then
            RaiseUpdate(UPDATE_TYPE.SceneList Or UPDATE_TYPE.SceneListWindow)
        Else
            InitializeState()
        End If
    End Sub

    ''' <summary>
    ''' 登録画像の一覧を表示する
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ShowRegisterImageManager()
        Using frm As New RegisteredImageListForm()
            frm.ToolStripImageSize = m_toolStripIconSize
            frm.ShowDialog(View)
        End Using
    End Sub

    ''' <summary>
    ''' フローダイアグラムを表示する
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ShowFlowDiagramForm()
        m_flowDiagramPresenter.ShowForm(View)
    End Sub

    Public ReadOnly Property LineNo() As Integer
        Get
            Return m_model.LineNo
        End Get
    End Property

    ''' <summary>
    ''' 不要な変数を参照しているユニットがあればdialogを表示して不要なバリアブルをクリアする
    ''' </summary>
    ''' <remarks>クリアをするか否かのダイアログを表示します</remarks>
    Public Function CleanupDeletedVariable() As Boolean
        ' Returns True only when the user agreed to clear references. When the check flag is
        ' already False, it returns False without asking the model.
        Dim ret As Boolean = False
        If m_requiredVariableCheck Then
            Dim newDlg As DialogResult
            Dim missmatchInfo As Model.VariableMissmatchInfo
            missmatchInfo = m_model.GetDeletedVariables()
            ' Clearing happens only on Yes. On No the flag stays True, so the next call asks
            ' again.
            If missmatchInfo.Exist Then
                newDlg = CleanupForm.ShowYesNoDialog(View, missmatchInfo, MessageMgr.GetText("MessageWarnningUseNotExistVar"))
                If newDlg = DialogResult.Yes Then
                    m_model.RemoveVariableAssign(missmatchInfo)
                    m_unitProperty.UpdateUnitInfo()
                    m_requiredVariableCheck = False
                    ShowInfomationDialog(View, "MessageInfomationCleanupAssign", "MessageInfomationTitle")
                    ret = True
                End If
            Else
                ' No stale references were found, so further checks are skipped until something
                ' sets the flag again.
                m_requiredVariableCheck = False
            End If
        End If
        Return ret
    End Function

    ''' <summary>
    ''' 終了時のチェック
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Closing() As Boolean
        ' シーンクローズ/シーン終了確認
        Dim missmatchInfo = m_model.GetDeletedVariables()
        ' Before closing, stale variable references can be cleared (Yes), kept (No) or the close
        ' stopped (Cancel).
        If missmatchInfo.Exist Then

            Dim newDlg As DialogResult = CleanupForm.ShowYesNoCancelDialog(View, missmatchInfo, MessageMgr.GetText("MessageWarnningUseNotExistVarClose"))
            If newDlg = DialogResult.Cancel Then
                ' 処理をキャンセルする
                Return False
            ElseIf newDlg = DialogResult.Yes Then
                m_model.RemoveVariableAssign(missmatchInfo)
                m_requiredVariableCheck = False
                ShowInfomationDialog(View, "MessageInfomationCleanupAssign", "MessageInfomationTitle")
            End If
        Else
            ' A clean result turns off later checks in the same way CleanupDeletedVariable does.
            m_requiredVariableCheck = False
        End If

        ' ユニット編集中確認
        If IsUnitEditing Then
            ' The message key goes in the argument array and is placed through "{0}". An open unit
            ' edit always blocks the close after this warning.
            ShowMessageDialog(View, "{0}", New String() {"MessageWarnningEdit5"}, _
                "MessageInfomationTitle", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' バリアブルの削除によりアサイン解除が必要なユニットがあるかをチェックする
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub CheckDeletedVariable()
        ' Explicit check. Unlike CleanupDeletedVariable it ignores the flag and always shows a
        ' result dialog, either the cleanup question or the all-clear information.
        Dim update As UPDATE_TYPE = UPDATE_TYPE.None
        Dim newDlg As DialogResult
        Dim missInfo As Model.VariableMissmatchInfo
        missInfo = m_model.GetDeletedVariables()
        If missInfo.Exist Then
            ' Kept True unless the user accepts the cleanup.
            m_requiredVariableCheck = True
            newDlg = CleanupForm.ShowYesNoDialog(View, missInfo, MessageMgr.GetText(("MessageWarnningUseNotExistVar")))
            If newDlg = DialogResult.Yes Then
                m_model.RemoveVariableAssign(missInfo)
                m_unitProperty.UpdateUnitInfo()
                m_requiredVariableCheck = False
                ' Only an accepted cleanup asks for a redraw of the unit property table and the
                ' parameter area.
                update = UPDATE_TYPE.UnitPropertyTable Or UPDATE_TYPE.ParamArea
                ShowInfomationDialog(View, "MessageInfomationCleanupAssign", "MessageInfomationTitle")
            End If
        Else
            ShowInfomationDialog(View, "MessageInfomationVarAssignOK", "MessageInfomationTitle")
            m_requiredVariableCheck = False
        End If
        ' Called even with None, so sub-presenters receive a zero mask when nothing changed.
        RaiseUpdate(update)
    End Sub

    ''' <summary>
    ''' アイコンサイズを取得
    ''' </summary>
    ''' <param name="style"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetIconSize(ByVal style As IconStyle) As Size
        ' Unknown styles fall through and return Size.Empty.
        Dim ret As Size = Size.Empty
        Select Case style
            Case IconStyle.Small
                ret = New Size(ICONSIZE_SMALL, ICONSIZE_SMALL)
            Case IconStyle.Large
                ret = New Size(ICONSIZE_LARGE, ICONSIZE_LARGE)
        End Select
        Return ret
    End Function

    ''' <summary>
    ''' ツールストリップのデフォルト処理を行う
    ''' </summary>
    ''' <remarks></remarks>
    ReadOnly Property ToolStripImageSize() As Size
        Get
            Return m_toolStripIconSize
        End Get
    End Property

    ''' <summary>
    ''' ツールストリップのデフォルト処理を行う
    ''' </summary>
    ''' <remarks></remarks>
    Property ToolStripIconMode() As IconStyle
        Get
            Return m_toolStripIconStyle
        End Get
        Set(ByVal value As IconStyle)
            ' Returns early when unchanged. Otherwise the new size is recomputed, pushed to all
            ' four sub-presenters and the frame redrawn.
            If m_toolStripIconStyle = value Then Exit Property
            m_toolStripIconStyle = value
            m_toolStripIconSize = GetIconSize(value)
            m_linkUnitPresenter.ToolStripImageSize = m_toolStripIconSize
            m_procItemPresenter.ToolStripImageSize = m_toolStripIconSize
            m_flowDiagramPresenter.ToolStripImageSize = m_toolStripIconSize
            m_testMeasurePresenter.ToolStripImageSize = m_toolStripIconSize
            RaiseUpdate(UPDATE_TYPE.Frame Or UPDATE_TYPE.SceneListWindow)
        End Set
    End Property

    ''' <summary>
    ''' ツールストリップのテキスト表示
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Property ToolStripImageText1() As Boolean
        Get
            Return m_toolStripTextDisp1
        End Get
        Set(ByVal value As Boolean)
            ' No equality check, so every assignment raises a Frame update.
            m_toolStripTextDisp1 = value
            RaiseUpdate(UPDATE_TYPE.Frame)
        End Set
    End Property

    ''' <summary>
    ''' ツールストリップのテキスト表示
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Property ToolStripImageText2() As Boolean
        Get
            Return m_toolStripTextDisp2
        End Get
        Set(ByVal value As Boolean)
            m_toolStripTextDisp2 = value
            RaiseUpdate(UPDATE_TYPE.Frame)
        End Set
    End Property

    ''' <summary>
    ''' フィルター履歴を取得
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property FilterHistory() As List(Of String)
        Get
            ' Returns the live list, so a caller's changes affect later autocomplete lists too.
            Return m_filterHistory
        End Get
    End Property

    ''' <summary>
    ''' 編集中
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property EditVarIndex() As Integer
        Get
            ' Meaningful only together with a SceneRowUpdate or SystemRowUpdate notice; -1 after
            ' Initialize.
            Return m_editRow
        End Get
    End Property

    ''' <summary>
    ''' フィルタによるマッチ判定
    ''' </summary>
    ''' <param name="targer"></param>
    ''' <param name="pattern"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function IsMatchPattern(ByVal targer As String, ByVal pattern As String) As Boolean
        ' An empty filter matches every variable. Otherwise matching is left to SearchExpression.
        If pattern = "" Then Return True
        Return SearchExpression.IsMatch(targer, pattern)
    End Function

    ''' <summary>
    ''' フィルター編集中
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Sub Filter_TextValidating(ByVal sender As Object, ByVal e As ValueChangeEventArgs)
        ' 編集中のフィルター文字列が有効かどうか         
        Dim check = CheckFilterPattern(e.NewValue)
        ' The sender is cast to Form because this handler is only attached to the StringSetForm
        ' filter dialogs. Setting e.Cancel rejects the entered pattern.
        If Not check Then
            ShowWarnningDialog(CType(sender, Form), "VariableFilterError", "FlowErrorTitle")
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' システムバリアブル編集モード
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property SysVariableEditMode() As Boolean
        Get
            Return m_sysEditMode
        End Get
        Set(ByVal value As Boolean)
            ' Returns early when unchanged; a change redraws the frame and the system variable
            ' toolbar.
            If m_sysEditMode = value Then Exit Property
            m_sysEditMode = value
            RaiseUpdate(UPDATE_TYPE.Frame Or UPDATE_TYPE.SystemVarTool)
        End Set
    End Property

    ''' <summary>
    ''' 選択中のシステムバリアブルのインデックス
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property SelectedSysVariableIndex() As Integer
        Get
            Return m_sysVarSelectedIndex
        End Get
        Set(ByVal Value As Integer)
            ' Only the toolbar is refreshed, because the list already shows the selection that the
            ' view reported.
            If m_sysVarSelectedIndex = Value Then Exit Property
            m_sysVarSelectedIndex = Value
            RaiseUpdate(UPDATE_TYPE.SystemVarTool)
        End Set
    End Property

    ''' <summary>
    ''' システムバリアブルの選択を設定
    ''' </summary>
    ''' <param name="name">シンボル名でもよい</param>
    ''' <remarks>プレゼンター上で選択清酒が拒否されたときにビュー側に反映するために使用する</remarks>
    Public Sub SelectSysVariable(ByVal name As String)
        ' Accepts an internal name or a symbol name. The index is stored without a range check,
        ' and both list and toolbar are redrawn so the view's selection follows the presenter.
        Dim index As Integer
        index = m_model.GetSystemVariableIndex(name)
        m_sysVarSelectedIndex = index
        RaiseUpdate(UPDATE_TYPE.SystemVarList Or UPDATE_TYPE.SystemVarTool)
    End Sub

    ''' <summary>
    ''' システムバリアブルの数
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property SysVariableCount() As Integer
        Get
            Return m_model.GetSystemVariableCount()
        End Get
    End Property

    ''' <summary>
    ''' システムバリアブルを取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetSysVariables() As Variable()
        Return m_model.SystemVariables
    End Function

    ''' <summary>
    ''' シンボル名からシステムバリアブルの識別子を返す
    ''' </summary>
    ''' <param name="name"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetSysVariableIdentFromName(ByVal name As String) As String
        ' Returns "" when no variable has that name.
        Dim v = m_model.GetSystemVariable(name)
        If v Is Nothing Then Return ""
        Return v.ScopedIdent
    End Function

    ''' <summary>
    ''' システムバリアブルのシンボル
    ''' </summary>
    ''' <param name="index"></param>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetSysVariableSymbol(ByVal index As Integer) As String
        Dim v = m_model.GetSystemVariable(index)
        If v Is Nothing Then Return ""
        Return v.SymbolName
    End Function

    ''' <summary>
    ''' システムバリアブル名の入力チェック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub CheckAddSysVarName(ByVal sender As Object, ByVal e As ValueChangeEventArgs)
        Dim name As String
        Dim type As VariableType

        ' e.Tag carries the type chosen in the dialog. The symbol is turned into an internal name
        ' for that type, so the duplicate test checks the name the variable would really get.
        type = CType(e.Tag, VariableType)
        name = type.SymbolNameToVariableName(e.NewValue)
        If Not Variable.CheckSymbolCharactors(e.NewValue) OrElse m_model.IsExistSystemVariable(name) Then
            ' The warning text depends on whether the typed text itself parses as a type
            ' identifier; either way the entry is rejected through e.Cancel.
            If VariableType.GetTypeFromIdent(e.NewValue) <> VariableType.Invalid Then
                ShowWarnningDialog(View, "VariableNameWarnning", "MessageErrorTitle")
            Else
                ShowWarnningDialog(View, "MessageWarnningCheckVarName", "MessageErrorTitle")
            End If
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' システムバリアブルの追加
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub AddSysVariable()
        ' The dialog starts empty with Integer as its type. The validator stays attached only
        ' while the dialog is shown.
        Using varNameSet As New VariableAddForm(MessageMgr.GetText("VarAdd"), "", VariableType.Integer)
            varNameSet.MaxLength = PASTE_COUNT_MAX
            AddHandler varNameSet.TextValidating, AddressOf CheckAddSysVarName

            If varNameSet.ShowDialog() = DialogResult.OK Then
                Dim result = m_model.AddSystemVariable(varNameSet.VariableSymbolName, varNameSet.Type)

                If Not result Then
                    ShowErrorDialog(View, "MessageErrorAddVariable", "MessageErrorTitle")
                    Exit Sub
                End If

                ' Selection moves to the last index, count - 1; for example, 5 variables after the
                ' add select index 4.
                m_sysVarSelectedIndex = m_model.GetSystemVariableCount() - 1

                RaiseUpdate(UPDATE_TYPE.SystemVarList Or UPDATE_TYPE.SystemVarTool)
            End If
            RemoveHandler varNameSet.TextValidating, AddressOf CheckAddSysVarName
        End Using
    End Sub

    ''' <summary>
    ''' システムバリアブルのコピー
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub CopySysVariable()
        ' Needs a selection. The dialog is seeded with the source's symbol name, and m_beforeName
        ' is set so CheckCopySysVarName can take the type from the source.
        If m_sysVarSelectedIndex < 0 Then Exit Sub
        Dim oldVar = m_model.GetSystemVariable(m_sysVarSelectedIndex)
        Dim title = MessageMgr.GetText("MenuCopy")
        Using varNameSet As New StringSetForm(title, MessageMgr.GetText("VarName"), MessageMgr.GetText("VariableNameDescription"), oldVar.SymbolName)
            varNameSet.MaxLength = PASTE_COUNT_MAX
            m_beforeName = oldVar.Name
            AddHandler varNameSet.TextValidating, AddressOf CheckCopySysVarName

            If varNameSet.ShowDialog(View) = DialogResult.OK Then
                Dim result = m_model.CopySystemVariable(oldVar.Name, varNameSet.TextString)

                If Not result Then
                    ShowErrorDialog(View, "MessageErrorCopyVariable", "MessageErrorTitle")
                    Exit Sub
                End If

                ' As in AddSysVariable, the selection moves to the last index; the frame is
                ' redrawn as well.
                m_sysVarSelectedIndex = m_model.GetSystemVariableCount() - 1
                RaiseUpdate(UPDATE_TYPE.SystemVarList Or UPDATE_TYPE.SystemVarTool Or UPDATE_TYPE.Frame)
            End If
            RemoveHandler varNameSet.TextValidating, AddressOf CheckCopySysVarName
        End Using
    End Sub

    ''' <summary>
    ''' 選択中のシステムバリアブルの削除
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub RemoveSelectedSysVariable()
        ' Asks for confirmation before checking the selection, so the question appears even with
        ' nothing selected.
        If ShowConfirmDialog(View, "{0}", New String() {"MessageWarnningDeleteVar"}, "FlowWarnTitle") <> DialogResult.Yes Then
            Exit Sub
        End If
        If m_sysVarSelectedIndex < 0 Then Exit Sub
        Dim id = m_model.GetSystemVariableName(m_sysVarSelectedIndex)
        Dim result = m_model.RemoveSystemVariable(id)
        ' A failed removal is reported, but the selection is still clamped and the list refreshed.
        If Not result Then
            ShowErrorDialog(View, "MessageErrorChangeError", "MessageErrorTitle")
        End If
        Dim count = m_model.GetSystemVariableCount()
        ' Keeps the selection in range. For example, with 3 variables and index 2 selected,
        ' removing one leaves a count of 2, so the index becomes 1; removing the last variable
        ' makes it -1.
        If m_sysVarSelectedIndex >= count Then
            m_sysVarSelectedIndex = count - 1
        ElseIf count = 0 Then
            m_sysVarSelectedIndex = -1
        End If
        ' A removed variable may still be referenced by units, so the next cleanup check must run.
        m_requiredVariableCheck = True

        RaiseUpdate(UPDATE_TYPE.SystemVarList Or UPDATE_TYPE.SystemVarTool Or UPDATE_TYPE.Frame)
    End Sub

    ''' <summary>
    ''' システムバリアブルの名前の変更
    ''' </summary>
    ''' <param name="index"></param>
    ''' <remarks></remarks>
    Public Sub ShowSysNameChangeDialog(ByVal index As Integer)
        ' Ignored while grid edit mode is on, or for a negative row.
        If m_sysEditMode Then Exit Sub
        If index < 0 Then Exit Sub
        Dim var = m_model.GetSystemVariable(m_sysVarSelectedIndex)
        Using varNameSet As New VariableAddForm(MessageMgr.GetText("RenameTitle"), var.SymbolName, var.Type)
            varNameSet.MaxLength = PASTE_COUNT_MAX
            m_beforeName = var.Name
            AddHandler varNameSet.TextValidating, AddressOf CheckChangeSysVarName

            If varNameSet.ShowDialog(View) = DialogResult.OK Then
                Dim result = m_model.SetSystemVariableNameType(var.Name, varNameSet.VariableSymbolName, varNameSet.Type)
                If Not result Then
                    ShowErrorDialog(View, "MessageErrorChangeError", "MessageErrorTitle")
                End If
                ' Only the edited row is redrawn. A rename or type change can break references, so
                ' the check flag is set as well.
                m_editRow = index
                m_requiredVariableCheck = True

                RaiseUpdate(UPDATE_TYPE.SystemRowUpdate)
            End If
            RemoveHandler varNameSet.TextValidating, AddressOf CheckChangeSysVarName
        End Using

    End Sub

    ''' <summary>
    ''' システムバリアブルのコメントの変更
    ''' </summary>
    ''' <param name="index"></param>
    ''' <remarks></remarks>
    Public Sub ShowSysCommentChangeDialog(ByVal index As Integer)
        If m_sysEditMode Then Exit Sub
        If index < 0 Then Exit Sub
        Dim beforeName As String
        Dim beforeComment As String
        Dim var = m_model.GetSystemVariable(m_sysVarSelectedIndex)
        beforeName = var.Name
        beforeComment = var.Comment
        Using varNameSet As New StringSetForm(MessageMgr.GetText("VarComment"), MessageMgr.GetText("VarComment"), _
                                              MessageMgr.GetText("VariableCommentDescription"), beforeComment)
            ' Comments may be up to 200 characters. CheckChangeComment validates them while the
            ' dialog is open.
            varNameSet.MaxLength = 200
            AddHandler varNameSet.TextValidating, AddressOf CheckChangeComment

            If varNameSet.ShowDialog(View) = DialogResult.OK Then
                Dim result = m_model.SetSystemVarComment(beforeName, varNameSet.TextString)
                If Not result Then
                    ShowErrorDialog(View, "MessageErrorChangeError", "MessageErrorTitle")
                End If
                m_editRow = index
                RaiseUpdate(UPDATE_TYPE.SystemRowUpdate)
            End If
            RemoveHandler varNameSet.TextValidating, AddressOf CheckChangeComment
        End Using
    End Sub

    ''' <summary>
    ''' システムバリアブル名の変更チェック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub CheckCopySysVarName(ByVal sender As Object, ByVal e As ValueChangeEventArgs)
        Dim name As String
        Dim type As VariableType
        ' The type comes from the source variable's internal name, not from the dialog, so a copy
        ' always keeps the source's type when the duplicate test runs.
        type = VariableType.GetTypeFromIdent(m_beforeName)
        name = type.SymbolNameToVariableName(e.NewValue)
        If Not Variable.CheckSymbolCharactors(e.NewValue) OrElse m_model.IsExistSystemVariable(name) Then
            If VariableType.GetTypeFromIdent(e.NewValue) <> VariableType.Invalid Then
                ShowWarnningDialog(View, "VariableNameWarnning", "MessageErrorTitle")
            Else
                ShowWarnningDialog(View, "MessageWarnningCheckVarName", "MessageErrorTitle")
            End If
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' システムバリアブル名の変更チェック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub CheckChangeSysVarName(ByVal sender As Object, ByVal e As ValueChangeEventArgs)
        ' The model judges the whole rename from the old internal name, the new symbol and the
        ' type chosen in the dialog (e.Tag).
        If Not m_model.CheckChangeSystemVariableSymbolType(m_beforeName, e.NewValue, CType(e.Tag, VariableType)) Then
            If VariableType.GetTypeFromIdent(e.NewValue) <> VariableType.Invalid Then
                ShowWarnningDialog(View, "VariableNameWarnning", "MessageErrorTitle")
            Else
                ShowWarnningDialog(View, "MessageWarnningCheckVarName", "MessageErrorTitle")
            End If
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' システムバリアブルの配列定義を設定する
    ''' </summary>
    ''' <param name="index"></param>
    ''' <remarks></remarks>
    Public Sub ShowSysArrayDefForm(ByVal index As Integer)
        ' Only array variables have an element definition; other types and negative rows are
        ' ignored.
        If m_sysEditMode Then Exit Sub
        If index < 0 Then Exit Sub
        Dim name = m_model.GetSystemVariableName(index)
        Dim type = m_model.GetSystemVariableType(name)
        If Not type.IsArray Then Exit Sub
        Dim elements = m_model.GetSystemVariableArrayElements(name)

        Using newDlg As New ArrayDefineForm(name, elements)
            If newDlg.ShowDialog(View) = DialogResult.OK Then
                Dim result = m_model.SetSystemVariableArrayElements(name, newDlg.Elements)

                If Not result Then
                    ShowErrorDialog(View, "MessageErrorChangeError", "MessageErrorTitle")
                    Exit Sub
                End If
                m_editRow = index
                ' Changing array elements can break references, so the check flag is set.
                m_requiredVariableCheck = True

                RaiseUpdate(UPDATE_TYPE.SystemRowUpdate)
            End If
        End Using
    End Sub

    ''' <summary>
    ''' システムバリアブルの値を作成する
    ''' </summary>
    ''' <param name="index"></param>
    ''' <remarks></remarks>
    Public Sub ShowSysValueSetForm(ByVal index As Integer)
        If m_sysEditMode Then Exit Sub
        If index < 0 Then Exit Sub
        Dim name = m_model.GetSystemVariableName(index)
        Dim var = m_model.GetSystemVariable(name)
        Dim valueSet As IValueSetForm = Nothing
        ' Arrays of dimension 2 or less get the 2D form and larger arrays the general array form;
        ' for example, a 3-dimensional array opens ArrayValueSetForm. Scalars get ValueSetForm.
        If var.Type.IsArray Then
            If var.Dimensition <= 2 Then
                valueSet = New Array2DValueSetForm(var)
            Else
                valueSet = New ArrayValueSetForm(var)
            End If
        Else
            valueSet = New ValueSetForm(var)
        End If
        If valueSet Is Nothing Then Exit Sub
        ' The presenter makes no model call here. On OK it only marks the row and asks for a row
        ' redraw.
        If valueSet.ShowDialog() = DialogResult.OK Then
            m_editRow = index
            RaiseUpdate(UPDATE_TYPE.SystemRowUpdate)
        End If
        ' The form is reached through its interface, so it is disposed by casting to IDisposable.
        CType(valueSet, IDisposable).Dispose()
    End Sub

    ''' <summary>
    ''' システムバリアブルの初期化式を設定する
    ''' </summary>
    ''' <param name="index"></param>
    ''' <remarks></remarks>
    Public Sub ShowSysVarInitialValue(ByVal index As Integer)
        If m_sysEditMode Then Exit Sub
        If index < 0 Then Exit Sub
        ' The 2D form is given the element list, the general array form the element strings, and
        ' scalars only the type and current initial value.
        Dim var = m_model.GetSystemVariable(index)
        Dim name = m_model.GetSystemVariableName(index)
        Dim initSet As IInitialValueSetForm = Nothing
        If var.Type.IsArray Then
            If var.Dimensition <= 2 Then
                initSet = New Array2DInitialValueSetForm(var.Type, var.Elements, var.InitialValue)
            Else
                initSet = New ArrayInitialValueSetForm(var.Type, var.ElementStrings, var.InitialValue)
            End If
        Else
            initSet = New InitialValueSetForm(var.Type, var.InitialValue)
        End If
        If initSet Is Nothing Then Exit Sub
        ' The Using block disposes the form on every path, including the Exit Sub returns below.
        Using CType(initSet, IDisposable)
            If initSet.ShowDialog() = DialogResult.OK Then
                ' The expression is checked before it is written; a rejected value leaves the
                ' model unchanged.
                If Not m_model.CheckInitValue(initSet.InitialValue) Then
                    ShowWarnningDialog(View, "{0}", New String() {"MessageWarnningCheckVarComment"}, "MessageErrorTitle")
                    Exit Sub
                End If
                Dim result = m_model.SetSystemVarInitialValue(name, initSet.InitialValue)
                If Not result Then
                    ShowErrorDialog(View, "{0}", New String() {"MessageErrorChangeError"}, "MessageErrorTitle")
                    Exit Sub
                End If
                m_editRow = index

                RaiseUpdate(UPDATE_TYPE.SystemRowUpdate)
            End If
        End Using
    End Sub

    ''' <summary>
    ''' システムバリアブルの名前を設定する
    ''' </summary>
    ''' <param name="index"></param>
    ''' <param name="name"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CheckSetSysVarName(ByVal index As Integer, ByVal name As String) As Boolean
        ' A negative row has no variable and is accepted.
        If index < 0 Then Return True
        Dim varName As String = m_model.GetSystemVariableName(index)
        Return m_model.CheckChangeSystemVariableSymbol(varName, name)
    End Function

    ''' <summary>
    ''' システムバリアブル名の設定
    ''' </summary>
    ''' <param name="index"></param>
    ''' <param name="name"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SetSysVarName(ByVal index As Integer, ByVal name As String) As Boolean
        ' In-grid rename path. A negative row changes nothing and reports True; otherwise the row
        ' is redrawn and the check flag set even if the model refused.
        Dim result = True
        If index >= 0 Then
            Dim varName = m_model.GetSystemVariableName(index)
            result = m_model.SetSystemVariableSymbol(varName, name)
            m_editRow = index
            m_requiredVariableCheck = True

            RaiseUpdate(UPDATE_TYPE.SystemRowUpdate)
        End If
        Return result
    End Function

    ''' <summary>
    ''' システムバリアブルの配列判定
    ''' </summary>
    ''' <param name="index"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function IsArraySysVariable(ByVal index As Integer) As Boolean
        ' A negative row reports True.
        Dim ret = True
        If index >= 0 Then
            Dim name = m_model.GetSystemVariableName(index)
            ret = m_model.GetSystemVariableType(name).IsArray
        End If
        Return ret
    End Function

    ''' <summary>
    ''' システムバリアブルの読み込み専用変数判定
    ''' </summary>
    ''' <param name="index"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function IsReadOnlySysVariable(ByVal index As Integer) As Boolean
        ' False for a negative row or a name with no variable.
        Dim ro As Boolean = False
        If index >= 0 Then
            Dim name As String = m_model.GetSystemVariableName(index)
            Dim var As Variable = m_model.GetSystemVariable(name)
            If Not var Is Nothing Then
                ro = var.ReadOnly
            End If
        End If
        Return ro
    End Function

    ''' <summary>
    ''' システムバリアブルのコメントの設定
    ''' </summary>
    ''' <param name="index"></param>
    ''' <param name="comment"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SetSysVariableComment(ByVal index As Integer, ByVal comment As String) As Boolean
        Dim result = True

        If index >= 0 Then
            Dim varName = m_model.GetSystemVariableName(index)
            result = m_model.SetSystemVarComment(varName, comment)
            m_editRow = index
            RaiseUpdate(UPDATE_TYPE.SystemRowUpdate)
        End If

        Return result
    End Function

    ''' <summary>
    ''' システムバリアブルのカレント値の設定
    ''' </summary>
    ''' <param name="index"></param>
    ''' <param name="value"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CheckSetSysVariableValue(ByVal index As Integer, ByVal value As String) As Boolean
        ' Outside grid edit mode every value is accepted without asking the model.
        If Not m_sysEditMode Then Return True
        Dim result = True

        If index >= 0 Then
            Dim varName = m_model.GetSystemVariableName(index)
            result = m_model.CheckChangeSystemVariableValue(varName, value)
        End If

        Return result
    End Function

    ''' <summary>
    ''' システムバリアブルのカレント値の設定
    ''' </summary>
    ''' <param name="index"></param>
    ''' <param name="value"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SetSysVariableValue(ByVal index As Integer, ByVal value As String) As Boolean
        Dim result = True

        If index >= 0 Then
            Dim varName = m_model.GetSystemVariableName(index)
            result = m_model.SetSystemVarValue(varName, value)
            m_editRow = index
            RaiseUpdate(UPDATE_TYPE.SystemRowUpdate)
        End If

        Return result
    End Function

    ''' <summary>
    ''' システムバリアブルの初期化式のチェック
    ''' </summary>
    ''' <param name="index"></param>
    ''' <param name="value"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CheckSysVariableInitialValue(ByVal index As Integer, ByVal value As String) As Boolean
        ' Outside edit mode, or for an empty value, the value is accepted at once.
        If Not m_sysEditMode Then Return True

        If value = "" Then Return True

        Dim result = True
        If index >= 0 Then
            Dim varName = m_model.GetSystemVariableName(index)
            result = m_model.CheckChangeSystemVariableValue(varName, value)
            ' Both checks must pass. The non-short-circuit And runs CheckInitValue even when the
            ' first check failed.
            result = result And m_model.CheckInitValue(value)
        End If
        Return result
    End Function

    ''' <summary>
    ''' システムバリアブルの設定
    ''' </summary>
    ''' <param name="index"></param>
    ''' <param name="initialValue"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SetSysVariableInitialValue(ByVal index As Integer, ByVal initialValue As String) As Boolean
        Dim result = True
        If index >= 0 Then
            Dim var = m_model.GetSystemVariable(index)
            Dim varName = var.Name
            Dim varType = var.Type
            ' Array variables skip the model call but still report True and redraw the row.
            If Not varType.IsArray Then
                result = m_model.SetSystemVarInitialValue(varName, initialValue)
            End If
            m_editRow = index
            RaiseUpdate(UPDATE_TYPE.SystemRowUpdate)
        End If

        Return result
    End Function

    ''' <summary>
    ''' システムバリアブルのキャパシティを設定
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetSystemCapacity() As Integer
        Return m_model.GetSystemCapacity()
    End Function

    ''' <summary>
    ''' システムバリアブルの空きキャパシティ
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetSystemAvailable() As Integer
        Return m_model.GetSystemAvailable()
    End Function

    ''' <summary>
    ''' システムバリアブルの保存
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SaveSystemVariables()
        Dim fileName As String = ""

        Using explorer As New FileExplorer
            ' Two filter entries, CSV and SYM. The chosen extension later decides in
            ' m_varSaveWorker_DoWork which model save is used.
            explorer.Filter = MessageMgr.GetText("FileTypeCSV") & "|*.csv|" & MessageMgr.GetText("FileTypeSYM") & "|*.sym"
            explorer.FilterIndex = 0
            explorer.IsImage = False
            explorer.IsLocalPC = True
            explorer.IsMem = True
            explorer.IsUSBMemory = True
            explorer.ShowLoggingImage = False
            explorer.PreviewEnabled = False
            explorer.ExSupportFolder = New String() {"RAMDisk"}
            ' Opens the explorer in save mode, rooted at the documents path.
            explorer.ModeOpen = False
            explorer.RootFolder = GetFzPath(FzPathKind.myDocuments)
            explorer.ShowInTaskbar = False
            explorer.MinimizeBox = False
            explorer.MaximizeBox = False
            explorer.ControlBox = False

            If explorer.ShowDialog = DialogResult.Cancel Then
                Exit Sub
            End If
            fileName = System.IO.Path.Combine(explorer.SelectedFolder, explorer.SelectedFile)
        End Using

        ' An existing file is overwritten only after the user confirms.
        If Not CheckFileOverWrite(fileName) Then Exit Sub

        ' The worker receives the kind and path. A Cancel result from the progress form is
        ' reported as a save error.
        Using prgForm As New ProgressForm(m_varSaveWorker, New VariableSaveArgs(VariableKind.System, fileName))
            prgForm.Text = MessageMgr.GetText("ProgresTitle")
            If prgForm.ShowDialog(View) = DialogResult.Cancel Then
                ShowErrorDialog(View, "MessageErrorSaveVariable", "MessageErrorTitle")
            End If
        End Using
    End Sub

    ''' <summary>
    ''' システムバリアブルの読み込み
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub LoadSystemVariables()
        Dim fileName As String = ""

        Using explorer As New FileExplorer
            ' One filter entry covers both .csv and .sym; the load worker picks the reader by
            ' extension.
            explorer.Filter = MessageMgr.GetText("FileTypeSYM") & "|*.csv;*.sym"
            explorer.FilterIndex = 0
            explorer.IsImage = False
            explorer.IsLocalPC = True
            explorer.IsMem = True
            explorer.IsUSBMemory = True
            explorer.ShowLoggingImage = False
            explorer.PreviewEnabled = False
            explorer.ExSupportFolder = New String() {"RAMDisk"}
            explorer.ModeOpen = True
            explorer.RootFolder = GetFzPath(FzPathKind.myDocuments)
            explorer.ShowInTaskbar = False
            explorer.MinimizeBox = False
            explorer.MaximizeBox = False
            explorer.ControlBox = False

            If explorer.ShowDialog(View) = DialogResult.Cancel Then
                Exit Sub
            End If
            fileName = System.IO.Path.Combine(explorer.SelectedFolder, explorer.SelectedFile)
        End Using

        ' The load worker casts its argument to VariableSaveArgs, so the same structure is used
        ' for loading.
        Using prgForm As New ProgressForm(m_varLoadWorker, New VariableSaveArgs(VariableKind.System, fileName))
            prgForm.Text = MessageMgr.GetText("ProgresTitle")
            If prgForm.ShowDialog(View) = DialogResult.Cancel Then
                ShowErrorDialog(View, "MessageErrorLoadVariable", "MessageErrorTitle")
            End If
            ' Runs whether or not the load succeeded: selects the last variable, sets the check
            ' flag and refreshes.
            m_sysVarSelectedIndex = m_model.GetSystemVariableCount() - 1

            m_requiredVariableCheck = True

            RaiseUpdate(UPDATE_TYPE.SystemVarList Or UPDATE_TYPE.SystemVarTool)
        End Using
    End Sub

    ''' <summary>
    ''' システムバリアブルの読み込み
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub LoadSystemVariables2()
        Dim fileName As String = ""

        ' The file comes from this selector instead of the file explorer. Model.IsRemoteCoreRA2 is
        ' passed to its constructor.
        Using explorer As New LocalSystemVariableSelector(Model.IsRemoteCoreRA2)
            If explorer.ShowDialog(View) = DialogResult.Cancel Then
                Exit Sub
            End If
            fileName = explorer.SelectedFilePath
        End Using

        Using prgForm As New ProgressForm(m_varLoadWorker, New VariableSaveArgs(VariableKind.System, fileName))
            prgForm.Text = MessageMgr.GetText("ProgresTitle")
            If prgForm.ShowDialog(View) = DialogResult.Cancel Then
                ShowErrorDialog(View, "MessageErrorLoadVariable", "MessageErrorTitle")
            End If
            ' Same follow-up as LoadSystemVariables, whatever the outcome.
            m_sysVarSelectedIndex = m_model.GetSystemVariableCount() - 1

            m_requiredVariableCheck = True

            RaiseUpdate(UPDATE_TYPE.SystemVarList Or UPDATE_TYPE.SystemVarTool)
        End Using
    End Sub

    ''' <summary>
    ''' システムバリアブルのフィルター設定
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SetSystemVariableFilter()
        Dim description As String

        ' The three description texts are joined with line breaks into one multi-line help text.
        description = MessageMgr.GetText("VariableFilterDescription1") & vbCrLf & MessageMgr.GetText("VariableFilterDescription2") & vbCrLf & MessageMgr.GetText("VariableFilterDescription3")

        Using dlg As New StringSetForm(MessageMgr.GetText("VariableFilterTitle"), MessageMgr.GetText("VariableFilterLabel"), description, m_sysFilter)
            ' Offers earlier filters from the history shared with the scene variable page.
            dlg.SetAutoComplate(m_filterHistory.ToArray)

            AddHandler dlg.TextValidating, AddressOf Filter_TextValidating
            If dlg.ShowDialog(View) = DialogResult.OK Then
                ' Stores the accepted pattern, clears the selection and records new patterns. An
                ' empty pattern is recorded too, and later matches everything.
                m_sysFilter = dlg.TextString
                m_sysVarSelectedIndex = -1
                If Not m_filterHistory.Contains(m_sysFilter) Then
                    m_filterHistory.Add(m_sysFilter)
                End If
                RaiseUpdate(UPDATE_TYPE.SystemVarList Or UPDATE_TYPE.SystemVarTool)
            End If
            RemoveHandler dlg.TextValidating, AddressOf Filter_TextValidating
        End Using
    End Sub

    ''' <summary>
    ''' システムバリアブルのフィルターを取得
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property SystemVariableFilter() As String
        Get
            Return m_sysFilter
        End Get
    End Property

    ''' <summary>
    ''' システムバリアブルの表示/非表示判定
    ''' </summary>
    ''' <param name="index"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function IsMatchSystemVariable(ByVal index As Integer) As Boolean
        ' Out-of-range rows and missing variables are hidden. The filter is matched against
        ' ScopedIdent, not the symbol name.
        If index < 0 OrElse index >= m_model.GetSystemVariableCount Then Return False
        Dim v = m_model.GetSystemVariable(index)
        If v Is Nothing Then Return False
        Return IsMatchPattern(v.ScopedIdent, m_sysFilter)
    End Function

    ''' <summary>
    ''' システムバリアブルの並び順変更
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SortSystemVariableByName()
        If m_sysEditMode Then Exit Sub
        ' Initialize sets the flag to True, so the first click sorts descending and the next
        ' ascending. Name sort and type sort share the flag, so they continue each other's
        ' alternation.
        If m_sysSortAscend Then
            m_model.SortSystemVariableByNameDescend()
        Else
            m_model.SortSystemVariableByNameAscend()
        End If
        m_sysSortAscend = Not m_sysSortAscend
        RaiseUpdate(UPDATE_TYPE.SystemVarList Or UPDATE_TYPE.SystemVarTool)
    End Sub

    ''' <summary>
    ''' システムバリアブルの並び順変更
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SortSystemVariableByType()
        If m_sysEditMode Then Exit Sub
        If m_sysSortAscend Then
            m_model.SortSystemVariableByTypeDescend()
        Else
            m_model.SortSystemVariableByTypeAscend()
        End If
        m_sysSortAscend = Not m_sysSortAscend
        RaiseUpdate(UPDATE_TYPE.SystemVarList Or UPDATE_TYPE.SystemVarTool)
    End Sub

    ''' <summary>
    ''' システムバリアブルの再読み込み
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub RefreshSysVariable()
        ' Reloads only the system list, with no selection change.
        m_model.RefreshSystemVariables()
        RaiseUpdate(UPDATE_TYPE.SystemVarList)

    End Sub

    ''' <summary>
    ''' ベースシステムバリアブルの設定
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SetBaseSystemVariable()
        Dim fileName As String = ""
        ' The selection dialog is seeded with the current base. Cancel exits before the model is
        ' touched.
        Using dlg As New BaseSystemVariableSelectForm(m_model.GetBaseSystemVariable)
            If dlg.ShowDialog = DialogResult.Cancel Then
                Exit Sub
            End If
            fileName = dlg.SelectedFile
        End Using
        Dim ret = m_model.SetBaseSystemVariable(fileName)
        If Not ret Then
            ShowErrorDialog(View, "MessageErrorLoadVariable", "MessageErrorTitle")
            Exit Sub
        End If
        RaiseUpdate(UPDATE_TYPE.SystemVarList)

    End Sub

    ''' <summary>
    ''' シーンバリアブル編集モード
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ScVariableEditMode() As Boolean
        Get
            Return m_scEditMode
        End Get
        Set(ByVal value As Boolean)
            ' Same pattern as SysVariableEditMode, for the scene variable toolbar.
            If m_scEditMode = value Then Exit Property
            m_scEditMode = value
            RaiseUpdate(UPDATE_TYPE.Frame Or UPDATE_TYPE.SceneVarTool)
        End Set
    End Property

    ''' <summary>
    ''' 選択中のシーンバリアブルのインデックス
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property SelectedScVariableIndex() As Integer
        Get
            Return m_scVarSelectedIndex
        End Get
        Set(ByVal Value As Integer)
            ' Only the toolbar is refreshed; the list already shows this selection.
            If m_scVarSelectedIndex = Value Then Exit Property
            m_scVarSelectedIndex = Value
            RaiseUpdate(UPDATE_TYPE.SceneVarTool)
        End Set
    End Property

    ''' <summary>
    ''' シーンバリアブルの選択を設定
    ''' </summary>
    ''' <param name="name">シンボル名でもよい</param>
    ''' <remarks>プレゼンター上で選択清酒が拒否されたときにビュー側に反映するために使用する</remarks>
    Public Sub SelectScVariable(ByVal name As String)
        Dim index As Integer
        ' Same as SelectSysVariable, against the scene variable list.
        index = m_model.GetSceneVariableIndex(name)
        m_scVarSelectedIndex = index
        RaiseUpdate(UPDATE_TYPE.SceneVarList Or UPDATE_TYPE.SceneVarTool)
    End Sub

    ''' <summary>
    ''' シーンバリアブルの数
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property ScVariableCount() As Integer
        Get
            Return m_model.GetSceneVariableCount()
        End Get
    End Property

    ''' <summary>
    ''' シーンバリアブルのシンボル
    ''' </summary>
    ''' <param name="name"></param>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetScVariableIdentFromName(ByVal name As String) As String
        ' Returns "" when no scene variable has that name.
        Dim v = m_model.GetSceneVariable(name)
        If v Is Nothing Then Return ""
        Return v.ScopedIdent
    End Function

    ''' <summary>
    ''' シーンバリアブルのシンボル
    ''' </summary>
    ''' <param name="index"></param>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetScVariableSymbol(ByVal index As Integer) As String
        Dim v = m_model.GetSceneVariable(index)
        If v Is Nothing Then Return ""
        Return v.SymbolName
    End Function

    ''' <summary>
    ''' シーンバリアブルを取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetScVariables() As Variable()
        Return m_model.SceneVariables
    End Function

    ''' <summary>
    ''' シーンバリアブルの追加
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub AddScVariable()
        ' Same flow as AddSysVariable, but the dialog is owned by View.
        Using varNameSet As New VariableAddForm(MessageMgr.GetText("VarAdd"), "", VariableType.Integer)
            varNameSet.MaxLength = PASTE_COUNT_MAX
            AddHandler varNameSet.TextValidating, AddressOf CheckAddScVarName

            If varNameSet.ShowDialog(View) = DialogResult.OK Then
                Dim result = m_model.AddSceneVariable(varNameSet.VariableSymbolName, varNameSet.Type)

                If Not result Then
                    ShowErrorDialog(View, "MessageErrorAddVariable", "MessageErrorTitle")
                    Exit Sub
                End If

                ' Selection moves to the last scene variable, count - 1.
                m_scVarSelectedIndex = m_model.GetSceneVariableCount() - 1

                RaiseUpdate(UPDATE_TYPE.SceneVarList Or UPDATE_TYPE.SceneVarTool)
            End If
            RemoveHandler varNameSet.TextValidating, AddressOf CheckAddScVarName
        End Using
    End Sub

    ''' <summary>
    ''' シーンバリアブル名の入力チェック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub CheckAddScVarName(ByVal sender As Object, ByVal e As ValueChangeEventArgs)
        Dim name As String
        Dim type As VariableType

        ' Same check as CheckAddSysVarName, but the duplicate test runs against scene variables.
        type = CType(e.Tag, VariableType)
        name = type.SymbolNameToVariableName(e.NewValue)
        If Not Variable.CheckSymbolCharactors(e.NewValue) OrElse m_model.IsExistSceneVariable(name) Then
            If VariableType.GetTypeFromIdent(e.NewValue) <> VariableType.Invalid Then
                ShowWarnningDialog(View, "VariableNameWarnning", "MessageErrorTitle")
            Else
                ShowWarnningDialog(View, "MessageWarnningCheckVarName", "MessageErrorTitle")
            End If
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' シーンバリアブルのコピー
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub CopyScVariable()
        ' Same as CopySysVariable, but without a frame refresh afterwards.
        If m_scVarSelectedIndex < 0 Then Exit Sub
        Dim oldVar = m_model.GetSceneVariable(m_scVarSelectedIndex)
        Dim title = MessageMgr.GetText("MenuCopy")
        Using varNameSet As New StringSetForm(title, MessageMgr.GetText("VarName"), MessageMgr.GetText("VariableNameDescription"), oldVar.SymbolName)
            varNameSet.MaxLength = PASTE_COUNT_MAX
            m_beforeName = oldVar.Name
            AddHandler varNameSet.TextValidating, AddressOf CheckCopyScVarName

            If varNameSet.ShowDialog(View) = DialogResult.OK Then
                Dim result = m_model.CopySceneVariable(oldVar.Name, varNameSet.TextString)

                If Not result Then
                    ShowErrorDialog(View, "MessageErrorCopyVariable", "MessageErrorTitle")
                    Exit Sub
                End If

                m_scVarSelectedIndex = m_model.GetSceneVariableCount() - 1
                RaiseUpdate(UPDATE_TYPE.SceneVarList Or UPDATE_TYPE.SceneVarTool)
            End If
            RemoveHandler varNameSet.TextValidating, AddressOf CheckCopyScVarName
        End Using
    End Sub

    ''' <summary>
    ''' 選択中のシーンバリアブルの削除
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub RemoveSelectedScVariable()
        ' Confirmation comes first, then the selection check, as with system variables.
        If ShowConfirmDialog(View, "{0}", New String() {"MessageWarnningDeleteVar"}, "FlowWarnTitle") <> DialogResult.Yes Then
            Exit Sub
        End If
        If m_scVarSelectedIndex < 0 Then Exit Sub
        Dim id = m_model.GetSceneVariableName(m_scVarSelectedIndex)
        Dim result = m_model.RemoveVariable(id)
        ' Unlike the system version, a failed removal stops here without clamping the selection or
        ' refreshing.
        If Not result Then
            ShowErrorDialog(View, "MessageErrorChangeError", "MessageErrorTitle")
            Exit Sub
        End If
        Dim count = m_model.GetSceneVariableCount()
        ' Same clamping rule as for system variables: an index past the new end moves to count -
        ' 1, and an empty list gives -1.
        If m_scVarSelectedIndex >= count Then
            m_scVarSelectedIndex = count - 1
        ElseIf count = 0 Then
            m_scVarSelectedIndex = -1
        End If
        m_requiredVariableCheck = True

        RaiseUpdate(UPDATE_TYPE.SceneVarList Or UPDATE_TYPE.SceneVarTool)
    End Sub

    ''' <summary>
    ''' シーンバリアブルの名前の変更
    ''' </summary>
    ''' <param name="index"></param>
    ''' <remarks></remarks>
    Public Sub ShowScNameChangeDialog(ByVal index As Integer)
        ' Skipped in grid edit mode or for a negative row.
        If m_scEditMode Then Exit Sub
        If index < 0 Then Exit Sub
        Dim var = m_model.GetSceneVariable(m_scVarSelectedIndex)
        Using varNameSet As New VariableAddForm(MessageMgr.GetText("RenameTitle"), var.SymbolName, var.Type)
            varNameSet.MaxLength = PASTE_COUNT_MAX
            m_beforeName = var.Name
            AddHandler varNameSet.TextValidating, AddressOf CheckChangeScVarName

            If varNameSet.ShowDialog(View) = DialogResult.OK Then
                Dim result = m_model.SetSceneVariableSymbolType(var.Name, varNameSet.VariableSymbolName, varNameSet.Type)
                If Not result Then
                    ShowErrorDialog(View, "MessageErrorChangeError", "MessageErrorTitle")
                End If
                m_editRow = index
                m_requiredVariableCheck = True

                ' Redraws only this row, and sets the check flag because references may no longer
                ' resolve.
                RaiseUpdate(UPDATE_TYPE.SceneRowUpdate)
            End If
            RemoveHandler varNameSet.TextValidating, AddressOf CheckChangeScVarName
        End Using
    End Sub

    ''' <summary>
    ''' シーンバリアブルのコメントの変更
    ''' </summary>
    ''' <param name="index"></param>
    ''' <remarks></remarks>
    Public Sub ShowScCommentChangeDialog(ByVal index As Integer)
        If m_scEditMode Then Exit Sub
        If index < 0 Then Exit Sub
        ' The comment is read through the model by internal name, unlike the system version, which
        ' reads it from the Variable object.
        Dim beforeName = m_model.GetSceneVariableName(m_scVarSelectedIndex)
        Dim beforeComment = m_model.GetSceneVarComment(beforeName)
        Using varNameSet As New StringSetForm(MessageMgr.GetText("VarComment"), MessageMgr.GetText("VarComment"), _
                                              MessageMgr.GetText("VariableCommentDescription"), beforeComment)
            varNameSet.MaxLength = 200
            AddHandler varNameSet.TextValidating, AddressOf CheckChangeComment

            If varNameSet.ShowDialog(View) = DialogResult.OK Then
                Dim result = m_model.SetSceneVarComment(beforeName, varNameSet.TextString)
                If Not result Then
                    ShowErrorDialog(View, "MessageErrorChangeError", "MessageErrorTitle")
                End If
                m_editRow = index
                RaiseUpdate(UPDATE_TYPE.SceneRowUpdate)
            End If
            RemoveHandler varNameSet.TextValidating, AddressOf CheckChangeComment
        End Using
    End Sub

    ''' <summary>
    ''' シーンバリアブル名の変更時のチェック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub CheckCopyScVarName(ByVal sender As Object, ByVal e As ValueChangeEventArgs)
        Dim name As String
        Dim type As VariableType
        ' The type comes from the source's internal name, so a copy keeps the source type during
        ' the duplicate test.
        type = VariableType.GetTypeFromIdent(m_beforeName)
        name = type.SymbolNameToVariableName(e.NewValue)
        If Not Variable.CheckSymbolCharactors(e.NewValue) OrElse m_model.IsExistSceneVariable(name) Then
            If VariableType.GetTypeFromIdent(e.NewValue) <> VariableType.Invalid Then
                ShowWarnningDialog(View, "VariableNameWarnning", "MessageErrorTitle")
            Else
                ShowWarnningDialog(View, "MessageWarnningCheckVarName", "MessageErrorTitle")
            End If
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' シーンバリアブル名の変更時のチェック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub CheckChangeScVarName(ByVal sender As Object, ByVal e As ValueChangeEventArgs)
        ' The model checks the rename from the old name, the new symbol and the dialog's type.
        If Not m_model.CheckChangeSceneVariableSymbolType(m_beforeName, e.NewValue, CType(e.Tag, VariableType)) Then
            If VariableType.GetTypeFromIdent(e.NewValue) <> VariableType.Invalid Then
                ShowWarnningDialog(View, "VariableNameWarnning", "MessageErrorTitle")
            Else
                ShowWarnningDialog(View, "MessageWarnningCheckVarName", "MessageErrorTitle")
            End If
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' シーンバリアブルのコメントの変更チェック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub CheckChangeComment(ByVal sender As Object, ByVal e As ValueChangeEventArgs)
        ' Shared by the scene and system comment dialogs; a rejected comment cancels the entry.
        If Not m_model.CheckVariableComment(e.NewValue) Then
            ShowWarnningDialog(View, "{0}", New String() {"MessageWarnningCheckVarComment"}, "MessageErrorTitle")
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' シーンバリアブルの配列定義を設定する
    ''' </summary>
    ''' <param name="index"></param>
    ''' <remarks></remarks>
    Public Sub ShowScVarArrayDef(ByVal index As Integer)
        ' Only array scene variables have elements to define.
        If m_scEditMode Then Exit Sub
        If index < 0 Then Exit Sub
        Dim name = m_model.GetSceneVariableName(index)
        Dim type = m_model.GetSceneVariableType(name)
        If Not type.IsArray Then Exit Sub
        Dim elements = m_model.GetSceneVariableArrayElements(name)

        Using newDlg As New ArrayDefineForm(name, elements)
            If newDlg.ShowDialog(View) = DialogResult.OK Then
                Dim result = m_model.SetSceneVariableArrayElements(name, newDlg.Elements)

                If Not result Then
                    ShowErrorDialog(View, "MessageErrorChangeError", "MessageErrorTitle")
                    Exit Sub
                End If
                m_editRow = index
                m_requiredVariableCheck = True

                RaiseUpdate(UPDATE_TYPE.SceneRowUpdate)
            End If
        End Using
    End Sub

    ''' <summary>
    ''' シーンバリアブルの値を作成する
    ''' </summary>
    ''' <param name="index"></param>
    ''' <remarks></remarks>
    Public Sub ShowScValueSetForm(ByVal index As Integer)
        If m_scEditMode Then Exit Sub
        If index < 0 Then Exit Sub
        Dim name = m_model.GetSceneVariableName(index)
        Dim var = m_model.GetSceneVariable(name)
        Dim valueSet As IValueSetForm = Nothing
        ' Same form choice as ShowSysValueSetForm: dimension 2 or less uses the 2D form.
        If var.Type.IsArray Then
            If var.Dimensition <= 2 Then
                valueSet = New Array2DValueSetForm(var)
            Else
                valueSet = New ArrayValueSetForm(var)
            End If
        Else
            valueSet = New ValueSetForm(var)
        End If
        If valueSet Is Nothing Then Exit Sub
        If valueSet.ShowDialog() = DialogResult.OK Then
            m_editRow = index
            RaiseUpdate(UPDATE_TYPE.SceneRowUpdate)
        End If
        ' Disposed through the IDisposable cast.
        CType(valueSet, IDisposable).Dispose()
    End Sub

    ''' <summary>
    ''' シーンバリアブルの初期化式を設定する
    ''' </summary>
    ''' <param name="index"></param>
    ''' <remarks></remarks>
    Public Sub ShowScVarInitialValue(ByVal index As Integer)
        If m_scEditMode Then Exit Sub
        If index < 0 Then Exit Sub
        Dim var = m_model.GetSceneVariable(index)
        Dim name = m_model.GetSceneVariableName(index)
        Dim initSet As IInitialValueSetForm = Nothing
        ' Same form choice and arguments as ShowSysVarInitialValue.
        If var.Type.IsArray Then
            If var.Dimensition <= 2 Then
                initSet = New Array2DInitialValueSetForm(var.Type, var.Elements, var.InitialValue)
            Else
                initSet = New ArrayInitialValueSetForm(var.Type, var.ElementStrings, var.InitialValue)
            End If
        Else
            initSet = New InitialValueSetForm(var.Type, var.InitialValue)
        End If
        If initSet Is Nothing Then Exit Sub
        Using CType(initSet, IDisposable)
            If initSet.ShowDialog() = DialogResult.OK Then
                ' The value is validated before it is written; on failure the model is left
                ' unchanged.
                If Not m_model.CheckInitValue(initSet.InitialValue) Then
                    ShowWarnningDialog(View, "{0}", New String() {"MessageWarnningCheckVarComment"}, "MessageErrorTitle")
                    Exit Sub
                End If
                Dim result = m_model.SetSceneVarInitialValue(name, initSet.InitialValue)
                If Not result Then
                    ShowErrorDialog(View, "{0}", New String() {"MessageErrorChangeError"}, "MessageErrorTitle")
                    Exit Sub
                End If
                m_editRow = index

                RaiseUpdate(UPDATE_TYPE.SceneRowUpdate)
            End If
        End Using
    End Sub

    ''' <summary>
    ''' シーンバリアブルの名前を設定する
    ''' </summary>
    ''' <param name="index"></param>
    ''' <param name="name"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CheckSetScVarName(ByVal index As Integer, ByVal name As String) As Boolean
        ' A negative row is accepted.
        If index < 0 Then Return True
        Dim varName As String = m_model.GetSceneVariableName(index)
        Return m_model.CheckChangeSceneVariableSymbol(varName, name)
    End Function

    ''' <summary>
    ''' シーンバリアブルのコメントの設定チェック
    ''' </summary>
    ''' <param name="comment"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CheckVarComment(ByVal comment As String) As Boolean
        ' The same rule applies to scene and system comments.
        Return m_model.CheckVariableComment(comment)
    End Function

    ''' <summary>
    ''' シーンバリアブル名の設定
    ''' </summary>
    ''' <param name="index"></param>
    ''' <param name="name"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SetScVariableName(ByVal index As Integer, ByVal name As String) As Boolean
        ' Scene counterpart of SetSysVarName.
        Dim result = True
        If index >= 0 Then
            Dim varName = m_model.GetSceneVariableName(index)
            result = m_model.SetSceneVariableSymbol(varName, name)
            m_editRow = index
            m_requiredVariableCheck = True

            RaiseUpdate(UPDATE_TYPE.SceneRowUpdate)
        End If
        Return result
    End Function

    ''' <summary>
    ''' シーンバリアブルの配列判定
    ''' </summary>
    ''' <param name="index"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function IsArrayScVariable(ByVal index As Integer) As Boolean
        ' A negative row reports True.
        Dim ret = True
        If index >= 0 Then
            Dim name = m_model.GetSceneVariableName(index)
            ret = m_model.GetSceneVariableType(name).IsArray
        End If
        Return ret
    End Function

    ''' <summary>
    ''' シーンバリアブルの読み込み専用変数判定
    ''' </summary>
    ''' <param name="index"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function IsReadOnlyScVariable(ByVal index As Integer) As Boolean
        ' False for a negative row or an unknown name.
        Dim ro As Boolean = False
        If index >= 0 Then
            Dim name As String = m_model.GetSceneVariableName(index)
            Dim var As Variable = m_model.GetSceneVariable(name)
            If Not var Is Nothing Then
                ro = var.ReadOnly
            End If
        End If
        Return ro
    End Function

    ''' <summary>
    ''' シーンバリアブルのコメントの設定
    ''' </summary>
    ''' <param name="index"></param>
    ''' <param name="comment"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SetScVariableComment(ByVal index As Integer, ByVal comment As String) As Boolean
        Dim result = True

        If index >= 0 Then
            Dim varName = m_model.GetSceneVariableName(index)
            result = m_model.SetSceneVarComment(varName, comment)
            m_editRow = index
            RaiseUpdate(UPDATE_TYPE.SceneRowUpdate)
        End If

        Return result
    End Function

    ''' <summary>
    ''' シーンバリアブルのカレント値の設定
    ''' </summary>
    ''' <param name="index"></param>
    ''' <param name="value"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CheckSetScVariableValue(ByVal index As Integer, ByVal value As String) As Boolean
        ' Checks run only in grid edit mode.
        If Not m_scEditMode Then Return True
        Dim result = True

        If index >= 0 Then
            Dim varName = m_model.GetSceneVariableName(index)
            result = m_model.CheckChangeSceneVariableValue(varName, value)
        End If

        Return result
    End Function

    ''' <summary>
    ''' シーンバリアブルのカレント値の設定
    ''' </summary>
    ''' <param name="index"></param>
    ''' <param name="value"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SetScVariableValue(ByVal index As Integer, ByVal value As String) As Boolean
        Dim result = True

        If index >= 0 Then
            Dim varName = m_model.GetSceneVariableName(index)
            result = m_model.SetSceneVarValue(varName, value)
            m_editRow = index
            RaiseUpdate(UPDATE_TYPE.SceneRowUpdate)
        End If

        Return result
    End Function

    ''' <summary>
    ''' シーンバリアブルの初期化式のチェック
    ''' </summary>
    ''' <param name="index"></param>
    ''' <param name="value"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CheckScVariableInitialValue(ByVal index As Integer, ByVal value As String) As Boolean
        ' Empty values and non-edit mode are accepted at once; otherwise both checks must pass.
        If Not m_scEditMode Then Return True

        If value = "" Then Return True

        Dim result = True
        If index >= 0 Then
            Dim varName = m_model.GetSceneVariableName(index)
            result = m_model.CheckChangeSceneVariableValue(varName, value)
            result = result And m_model.CheckInitValue(value)
        End If
        Return result
    End Function

    ''' <summary>
    ''' シーンバリアブルの設定
    ''' </summary>
    ''' <param name="index"></param>
    ''' <param name="initialValue"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SetScVariableInitialValue(ByVal index As Integer, ByVal initialValue As String) As Boolean
        Dim result = True
        If index >= 0 Then
            Dim var = m_model.GetSceneVariable(index)
            Dim varName = var.Name
            Dim varType = var.Type
            ' Array variables are not written here, but the row is still redrawn and True
            ' returned.
            If Not varType.IsArray Then
                result = m_model.SetSceneVarInitialValue(varName, initialValue)
            End If
            m_editRow = index
            RaiseUpdate(UPDATE_TYPE.SceneRowUpdate)
        End If

        Return result
    End Function

    ''' <summary>
    ''' シーンバリアブルのキャパシティを取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetSceneCapacity() As Integer
        Return m_model.GetSceneCapacity()
    End Function

    ''' <summary>
    ''' シーンバリアブルの空きキャパシティ
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetSceneAvailable() As Integer
        Return m_model.GetSceneAvailable()
    End Function

    ''' <summary>
    ''' シーンバリアブルの保存
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SaveSceneVariables()
        Dim fileName As String = ""

        Using explorer As New FileExplorer
            ' Only CSV is offered, because the scene branch of the worker always exports.
            explorer.Filter = MessageMgr.GetText("FileTypeCSV") & "|*.csv"
            explorer.FilterIndex = 0
            explorer.IsImage = False
            explorer.IsLocalPC = True
            explorer.IsMem = True
            explorer.IsUSBMemory = True
            explorer.ShowLoggingImage = False
            explorer.PreviewEnabled = False
            explorer.ExSupportFolder = New String() {"RAMDisk"}
            explorer.ModeOpen = False
            explorer.RootFolder = GetFzPath(FzPathKind.myDocuments)
            explorer.ShowInTaskbar = False
            explorer.MinimizeBox = False
            explorer.MaximizeBox = False
            explorer.ControlBox = False

            If explorer.ShowDialog(View) = DialogResult.Cancel Then
                Exit Sub
            End If
            fileName = System.IO.Path.Combine(explorer.SelectedFolder, explorer.SelectedFile)
        End Using

        ' Existing files need overwrite confirmation.
        If Not CheckFileOverWrite(fileName) Then Exit Sub

        Using prgForm As New ProgressForm(m_varSaveWorker, New VariableSaveArgs(VariableKind.Scene, fileName))
            prgForm.Text = MessageMgr.GetText("ProgresTitle")
            If prgForm.ShowDialog(View) = DialogResult.Cancel Then
                ShowErrorDialog(View, "MessageErrorSaveVariable", "MessageErrorTitle")
            End If
        End Using
    End Sub

    ''' <summary>
    ''' シーンバリアブルの読み込み
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub LoadSceneVariables()
        Dim fileName As String = ""

        Using explorer As New FileExplorer
            ' Only CSV; the load worker always imports scene variables in that format.
            explorer.Filter = MessageMgr.GetText("FileTypeCSV") & "|*.csv"
            explorer.FilterIndex = 0
            explorer.IsImage = False
            explorer.IsLocalPC = True
            explorer.IsMem = True
            explorer.IsUSBMemory = True
            explorer.ShowLoggingImage = False
            explorer.PreviewEnabled = False
            explorer.ExSupportFolder = New String() {"RAMDisk"}
            explorer.ModeOpen = True
            explorer.RootFolder = GetFzPath(FzPathKind.myDocuments)
            explorer.ShowInTaskbar = False
            explorer.MinimizeBox = False
            explorer.MaximizeBox = False
            explorer.ControlBox = False

            If explorer.ShowDialog(View) = DialogResult.Cancel Then
                Exit Sub
            End If
            fileName = System.IO.Path.Combine(explorer.SelectedFolder, explorer.SelectedFile)
        End Using

        Using prgForm As New ProgressForm(m_varLoadWorker, New VariableSaveArgs(VariableKind.Scene, fileName))
            prgForm.Text = MessageMgr.GetText("ProgresTitle")
            If prgForm.ShowDialog(View) = DialogResult.Cancel Then
                ShowErrorDialog(View, "MessageErrorLoadVariable", "MessageErrorTitle")
            End If
            ' Runs whether or not the import succeeded.
            m_scVarSelectedIndex = m_model.GetSceneVariableCount() - 1
            m_requiredVariableCheck = True
            RaiseUpdate(UPDATE_TYPE.SceneVarList Or UPDATE_TYPE.SceneVarTool)
        End Using
    End Sub

    ''' <summary>
    ''' シーンバリアブルのフィルター設定
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SetSceneVariableFilter()
        Dim description As String

        description = MessageMgr.GetText("VariableFilterDescription1") & vbCrLf & MessageMgr.GetText("VariableFilterDescription2") & vbCrLf & MessageMgr.GetText("VariableFilterDescription3")

        ' Seeded with the current scene filter and the shared history.
        Using dlg As New StringSetForm(MessageMgr.GetText("VariableFilterTitle"), MessageMgr.GetText("VariableFilterLabel"), description, m_scFilter)
            dlg.SetAutoComplate(m_filterHistory.ToArray)

            AddHandler dlg.TextValidating, AddressOf Filter_TextValidating
            If dlg.ShowDialog(View) = DialogResult.OK Then
                ' Same update as the system filter: store the pattern, clear the selection, add
                ' new entries to the history.
                m_scFilter = dlg.TextString
                m_scVarSelectedIndex = -1
                If Not m_filterHistory.Contains(m_scFilter) Then
                    m_filterHistory.Add(m_scFilter)
                End If
                RaiseUpdate(UPDATE_TYPE.SceneVarList Or UPDATE_TYPE.SceneVarTool)
            End If
            RemoveHandler dlg.TextValidating, AddressOf Filter_TextValidating
        End Using
    End Sub

    ''' <summary>
    ''' 検索パターンの妥当性チェック
    ''' </summary>
    ''' <param name="pattern"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CheckFilterPattern(ByVal pattern As String) As Boolean
        ' Used by Filter_TextValidating before a pattern is accepted.
        Return SearchExpression.CheckPattern(pattern)
    End Function


    ''' <summary>
    ''' シーンバリアブルの再読み込み
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub RefreshScVariable()
        m_model.RefreshSceneVariables()
        RaiseUpdate(UPDATE_TYPE.SceneVarList)
    End Sub

    ''' <summary>
    ''' シーンバリアブルのフィルターを取得
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property SceneVariableFilter() As String
        Get
            Return m_scFilter
        End Get
    End Property

    ''' <summary>
    ''' シーンバリアブルの表示/非表示判定
    ''' </summary>
    ''' <param name="index"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function IsMatchSceneVariable(ByVal index As Integer) As Boolean
        ' Rows out of range are hidden; visible rows are matched by ScopedIdent.
        If index < 0 OrElse index >= m_model.GetSceneVariableCount Then Return False
        Dim v = m_model.GetSceneVariable(index)
        If v Is Nothing Then Return False
        Return IsMatchPattern(v.ScopedIdent, m_scFilter)
    End Function

    ''' <summary>
    ''' シーンバリアブルの並び順変更
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SortSceneVariableByName()
        If m_scEditMode Then Exit Sub
        ' Toggles exactly as the system sort: descending first after Initialize. Name and type
        ' sort share the flag.
        If m_scSortAscend Then
            m_model.SortSceneVariableByNameDescend()
        Else
            m_model.SortSceneVariableByNameAscend()
        End If
        m_scSortAscend = Not m_scSortAscend
        RaiseUpdate(UPDATE_TYPE.SceneVarList Or UPDATE_TYPE.SceneVarTool)
    End Sub

    ''' <summary>
    ''' シーンバリアブルの並び順変更
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SortSceneVariableByType()
        If m_scEditMode Then Exit Sub
        If m_scSortAscend Then
            m_model.SortSceneVariableByTypeDescend()
        Else
            m_model.SortSceneVariableByTypeAscend()
        End If
        m_scSortAscend = Not m_scSortAscend
        RaiseUpdate(UPDATE_TYPE.SceneVarList Or UPDATE_TYPE.SceneVarTool)
    End Sub


    ''' <summary>
    ''' 右サイケィンドウのオープン状態
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property RightSideWindowOpened() As Boolean
        Get
            Return m_rightWindowOpened
        End Get
        Set(ByVal value As Boolean)
            ' Returns early when unchanged; a change redraws only the side windows.
            If m_rightWindowOpened = value Then Exit Property
            m_rightWindowOpened = value
            RaiseUpdate(UPDATE_TYPE.SideWindow)
        End Set
    End Property

    ''' <summary>
    ''' 右サイドウィンドウがオープン可能かどうか
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property RightSideWindowCanOpen() As Boolean
        Get
            ' False on variable pages and during a unit setup.
            Return m_rightWindowCanOpen
        End Get
    End Property

    ''' <summary>
    ''' 左サイドウィンドウのオープン状態
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property LeftSideWindowOpened() As Boolean
        Get
            Return m_leftWindowOpened
        End Get
        Set(ByVal value As Boolean)
            If m_leftWindowOpened = value Then Exit Property
            ' Opening or closing the left window also refreshes the scene list shown in it.
            m_leftWindowOpened = value
            RaiseUpdate(UPDATE_TYPE.SceneList Or UPDATE_TYPE.SideWindow)
        End Set
    End Property

    ''' <summary>
    ''' 左サイドウィンドウがオープン可能かどうか
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property LeftSideWindowCanOpen() As Boolean
        Get
            ' Only an in-process unit setup sets this to False, and EndSetupUnit sets it back once
            ' no setups remain.
            Return m_leftWindowCanOpen
        End Get
    End Property

    ''' <summary>
    ''' 設定文字列の妥当性チェック
    ''' </summary>
    ''' <param name="assignSetting"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function IsCorrectAssignSetting(ByVal assignSetting As String) As Boolean
        Return m_model.IsCorrectAssignSetting(assignSetting)
    End Function

    ''' <summary>
    ''' アイテムの識別子リストを取得
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetUnitItemIdentList() As String()
        Return m_model.GetUnitItemIdentList()
    End Function

    ''' <summary>
    ''' ユニットのタイトルを取得する
    ''' </summary>
    ''' <param name="unitNo">ユニット番号</param>
    ''' <returns>ユニット名</returns>
    ''' <remarks></remarks>
    Public Function GetUnitTitle(ByVal unitNo As Integer) As String
        Return m_model.GetUnitTitle(unitNo)
    End Function


    ''' <summary>
    ''' 現在のタイトルを取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetSceneTitle() As String
        Dim sceneNo As Integer = m_model.GetSceneNo()
        Dim sceneTitle As String = m_model.GetSceneTitle(sceneNo)
        ' Formats as number, dot, title; for example, scene 2 titled "Title" gives "2.Title".
        Return String.Format("{0}.{1}", sceneNo, sceneTitle)
    End Function

    ''' <summary>
    ''' ファイルの上書きチェック
    ''' </summary>
    ''' <param name="fileName"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CheckFileOverWrite(ByVal fileName As String) As Boolean
        ' A file that does not exist needs no confirmation, so the method returns True.
        If FileControl.IsExistFile(fileName) Then
            ' The message is the quoted path followed by the two confirmation texts, and is built
            ' here, so the argument array below is empty.
            Dim msg As String = """{0}""{1}" & vbCrLf & "{2}"
            msg = String.Format(msg, fileName, MessageMgr.GetText("SaveOverwriteConfirm1"), MessageMgr.GetText("SaveOverwriteConfirm2"))
            If ShowConfirmDialog(View, msg, New String() {}, "SaveOverwriteTitle") = DialogResult.Yes Then
                Return True
            Else
                Return False
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' ユニット数
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property UnitCount() As Integer
        Get
            ' Passes -1 to GetUnitCount as it stands; the same call bounds positions in the move
            ' and insert methods.
            Return m_model.GetUnitCount(-1)
        End Get
    End Property

    ''' <summary>
    ''' 終了ユニットかどうか
    ''' </summary>
    Public ReadOnly Property IsTerminationUnit() As Boolean
        Get
            ' Checks the unit currently selected in the model.
            Return m_model.IsTerminationUnit(m_model.SelectedUnitNo)
        End Get
    End Property

    ''' <summary>
    ''' フォルダエンドかどうか
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property IsFolderEnd() As Boolean
        Get
            Return m_model.IsFolderEnd(m_model.SelectedUnitNo)
        End Get
    End Property

    ''' <summary>
    ''' プロセスアイテムの選択
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property IsMultiSelect() As Boolean
        Get
            Return m_isMulti
        End Get
        Set(ByVal value As Boolean)
            ' Returns early when unchanged. The flow tools are refreshed before the views redraw.
            If m_isMulti = value Then Exit Property
            m_isMulti = value
            m_flowDiagramPresenter.UpdateTools()
            RaiseUpdate(UPDATE_TYPE.FlowList Or UPDATE_TYPE.ToolMenu)
        End Set
    End Property

    ''' <summary>
    ''' 選択中のユニット番号
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property SelectedUnitNo() As Integer
        Get
            Return m_model.SelectedUnitNo
        End Get
        Set(ByVal Value As Integer)
            ' Runs only when the number changes. A negative value becomes 0, and a value at or
            ' above UnitCount becomes UnitCount; for example, with 10 units, 12 becomes 10.
            If Not m_model.SelectedUnitNo = Value Then
                If Value < 0 Then Value = 0
                If Value >= UnitCount Then Value = UnitCount
                m_model.SelectedUnitNo = Value
                m_testMeasurePresenter.UpdateDisplay()
                m_flowDiagramPresenter.UpdateSelectedUnit()
                RaiseUpdate(UPDATE_TYPE.FlowSelect Or UPDATE_TYPE.ToolMenu _
                                       Or UPDATE_TYPE.ParamArea Or UPDATE_TYPE.Frame)
            End If

            ' Runs even when the selection did not change: if the unit has an open in-process
            ' setup, SetupUnit2 is called for it again. The check on m_uiShowing prevents this
            ' while SetupUnit or BeginEditUnit is running.
            If m_editUnitList.Contains(Value) AndAlso Not m_uiShowing Then
                m_model.SetupUnit2(Value)
            End If

        End Set
    End Property

    ''' <summary>
    ''' 選択中のタイトル
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property SelectedUnitTitle() As String
        Get
            Dim unitNo As Integer
            Dim title As String
            unitNo = m_model.SelectedUnitNo
            title = ""
            ' A negative selection gives an empty title.
            If unitNo >= 0 Then
                title = m_model.GetUnitTitle(unitNo)
            End If

            Return title
        End Get
    End Property

    ''' <summary>
    ''' アイテムの高さ(ピクセル単位)
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ItemHeight() As Integer
        Get
            Return m_itemHight
        End Get
        Set(ByVal value As Integer)
            ' Returns early when unchanged. The flow list and unit property values are redrawn;
            ' SaveUISetting persists the value.
            If m_itemHight = value Then Exit Property
            m_itemHight = value
            RaiseUpdate(UPDATE_TYPE.FlowList Or UPDATE_TYPE.UnitPropertyValue)
        End Set
    End Property


    ''' <summary>
    ''' リンクユニットの表示
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ShowLinkUnitForm()
        m_linkUnitPresenter.ShowForm(View)
    End Sub

    ''' <summary>
    ''' フォルダユニットの挿入を行う
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub InsertFolder()
        ' Blocked while any unit is being edited.
        If IsUnitEditing Then Exit Sub
        Dim unitNo As Integer
        unitNo = m_model.SelectedUnitNo

        ' A camera unit at position 0 needs extra confirmation before anything is inserted in
        ' front of it.
        If unitNo = 0 AndAlso m_model.IsCameraUnit(0) Then
            If ShowCameraUnitWarnning("ProcessNewFolderMsg") <> DialogResult.Yes Then Exit Sub
        End If

        ' A failure is reported, but the refresh below still runs.
        Dim result As Boolean = m_model.InsertFolder(unitNo)
        If Not result Then
            ShowErrorDialog(View, "MessageErrorInsertFolder", "MessageErrorTitle")
        End If
        m_model.CheckMemoryRemain()
        ' After any structural change: memory check, copied unit numbers dropped, measurement
        ' cleared, displays rebuilt.
        m_copiedUnitNo.Clear()
        m_measureResult.Clear()
        m_testMeasurePresenter.UpdateDisplay()
        m_flowDiagramPresenter.UpdateFlow()
        RaiseUpdate(UPDATE_TYPE.UnitPropertyTable _
                    Or UPDATE_TYPE.ToolMenu _
                    Or UPDATE_TYPE.FlowList _
                    Or UPDATE_TYPE.ParamArea _
                    Or UPDATE_TYPE.Frame)
    End Sub

    ''' <summary>
    ''' フリーブロックユニットの挿入
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub InsertFreeBlock()
        ' Same guard and camera rule as InsertFolder.
        If IsUnitEditing Then Exit Sub
        Dim unitNo As Integer
        unitNo = m_model.SelectedUnitNo

        If unitNo = 0 AndAlso m_model.IsCameraUnit(0) Then
            If ShowCameraUnitWarnning("ProcessInsertUnitMsg") <> DialogResult.Yes Then Exit Sub
        End If

        Dim result As Boolean = m_model.InsertFreeBlock(unitNo)
        If Not result Then
            ShowErrorDialog(View, "messageErrorAddFreeBlock", "MessageErrorTitle")
        End If
        m_model.CheckMemoryRemain()
        m_copiedUnitNo.Clear()
        m_measureResult.Clear()
        m_testMeasurePresenter.UpdateDisplay()
        m_flowDiagramPresenter.UpdateFlow()
        RaiseUpdate(UPDATE_TYPE.UnitPropertyTable _
                    Or UPDATE_TYPE.ToolMenu _
                    Or UPDATE_TYPE.FlowList _
                    Or UPDATE_TYPE.ParamArea _
                    Or UPDATE_TYPE.Frame)
    End Sub


    ''' <summary>
    ''' ユニットの削除
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub DeleteUnit()
        If IsUnitEditing Then Exit Sub
        Dim unitNo As Integer
        unitNo = m_model.SelectedUnitNo
        ' The selection must name an existing unit.
        If unitNo < 0 Then Exit Sub
        If unitNo >= UnitCount Then Exit Sub

        ' First confirmation, asked for every delete.
        If ShowConfirmDialog(View, "{0}" & vbCrLf & "{1}", New String() {"DeleteExplain1", "DeleteExplain2"}, "DeleteTitle") <> DialogResult.Yes Then Exit Sub

        ' Deleting a camera unit at position 0 asks again with the extra warning texts.
        If unitNo = 0 AndAlso m_model.IsCameraUnit(0) Then
            If ShowConfirmDialog(View, "{0}" & vbCrLf & vbCrLf & "{1}" & vbCrLf & "{2}" & vbCrLf & "{3}", New String() {"DeleteExplain1", "FlowWarnMsg1", "FlowWarnMsg2", "DeleteExplain2"}, "DeleteTitle") <> DialogResult.Yes Then Exit Sub
        End If

        ' Group units need a third confirmation; refusing any of the questions cancels the delete.
        If m_model.IsGroupUnit(unitNo) Then
            If ShowConfirmDialog(View, "{0}" & vbCrLf & "{1}", New String() {"DeleteExplain3", "DeleteExplain2"}, "DeleteTitle") <> DialogResult.Yes Then Exit Sub
        End If

        Dim result As Boolean = m_model.DeleteUnit(unitNo)
        If Not result Then
            ShowErrorDialog(View, "MessageErrorDeleteUnit", "MessageErrorTitle")
        End If
        m_model.CheckMemoryRemain()
        m_copiedUnitNo.Clear()
        m_measureResult.Clear()
        m_testMeasurePresenter.UpdateDisplay()
        m_flowDiagramPresenter.UpdateFlow()
        RaiseUpdate(UPDATE_TYPE.UnitPropertyTable _
        Or UPDATE_TYPE.ToolMenu _
        Or UPDATE_TYPE.FlowList _
        Or UPDATE_TYPE.ParamArea _
        Or UPDATE_TYPE.Frame)

    End Sub

    ''' <summary>
    ''' 複数ユニットを削除する
    ''' </summary>
    ''' <param name="unitNoList"></param>
    ''' <remarks></remarks>
    Public Sub DeleteUnits(ByVal unitNoList() As UnitFlowItem)
        If IsUnitEditing Then Exit Sub
        ' An empty selection is refused with a warning.
        If unitNoList.Length <= 0 Then
            ShowWarnningDialog(View, "FlowWarnMsg6", "FlowErrorTitle")
            Exit Sub
        End If
        If ShowConfirmDialog(View, "{0}" & vbCrLf & "{1}", New String() {"DeleteExplain1", "DeleteExplain2"}, "DeleteTitle") <> DialogResult.Yes Then Exit Sub

        ' Only the first item is checked for the camera unit at position 0.
        If unitNoList(0).UnitNo = 0 AndAlso m_model.IsCameraUnit(0) Then
            If ShowConfirmDialog(View, "{0}" & vbCrLf & vbCrLf & "{1}" & vbCrLf & "{2}" & vbCrLf & "{3}", New String() {"DeleteExplain1", "FlowWarnMsg1", "FlowWarnMsg2", "DeleteExplain2"}, "DeleteTitle") <> DialogResult.Yes Then Exit Sub
        End If

        ' The check state under DLG_ID_UNITDELETE is cleared before and after the loop, so it
        ' lasts only for this one command.
        ClearMessageBoxCheckFlag(DLG_ID_UNITDELETE)
        Dim dlgResult As DialogResult = DialogResult.Yes
        Dim secondResult As Boolean = True

        ' Walks from the last item to the first. When the items are in ascending flow order,
        ' removing higher numbers first leaves the lower numbers still pointing at the same units.
        For i As Integer = unitNoList.Length - 1 To 0 Step -1
            If m_model.IsGroupUnit(unitNoList(i).UnitNo) Then
                ' The previous answer is passed in as the default, together with
                ' DLG_ID_UNITDELETE. A group whose answer is not Yes is skipped, while the other
                ' units are still deleted.
                dlgResult = ShowConfirmDialogCheck(View, "{0}" & vbCrLf & "{1}", New String() {"DeleteExplain3", "DeleteExplain2"}, "DeleteTitle", dlgResult, DLG_ID_UNITDELETE)
                If dlgResult <> DialogResult.Yes Then Continue For
            End If
            ' The non-short-circuit And runs every deletion and ends False if any of them failed.
            secondResult = secondResult And m_model.DeleteUnit(unitNoList(i).UnitNo)
        Next
        ClearMessageBoxCheckFlag(DLG_ID_UNITDELETE)

        If Not secondResult Then
            ShowErrorDialog(View, "MessageErrorDeleteUnit", "MessageErrorTitle")
        End If
        m_model.CheckMemoryRemain()

        m_copiedUnitNo.Clear()
        m_measureResult.Clear()
        m_testMeasurePresenter.UpdateDisplay()
        m_flowDiagramPresenter.UpdateFlow()
        RaiseUpdate(UPDATE_TYPE.UnitPropertyTable _
        Or UPDATE_TYPE.ToolMenu _
        Or UPDATE_TYPE.FlowList _
        Or UPDATE_TYPE.ParamArea _
        Or UPDATE_TYPE.Frame)

    End Sub

    ''' <summary>
    ''' カメラユニットの警告を表示する
    ''' </summary>
    ''' <param name="extMessageIdent">追加のメッセージ</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ShowCameraUnitWarnning(ByVal extMessageIdent As String) As DialogResult
        ' Three fixed texts. A non-empty extra text is put first as {3}, followed by a blank line.
        ' For example, "ProcessMoveupMsg" gives "{3}", two line breaks, then "{0}", "{1}" and
        ' "{2}" on separate lines.
        Dim msg As String = "{0}" & vbCrLf & "{1}" & vbCrLf & "{2}"

        If extMessageIdent <> "" Then msg = "{3}" & vbCrLf & vbCrLf & msg

        Return ShowConfirmDialog(View, msg, New String() {"FlowWarnMsg1", "FlowWarnMsg2", "ConfirmMsg", extMessageIdent}, "FlowWarnTitle")
    End Function

    ''' <summary>
    ''' ユニットの上移動
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub MoveUpUnit()
        If IsUnitEditing Then Exit Sub
        Dim unitNo As Integer
        unitNo = m_model.SelectedUnitNo
        ' Unit 0 cannot move up, and the selection must be an existing unit.
        If unitNo <= 0 Then Exit Sub
        If unitNo >= UnitCount Then Exit Sub

        ' Moving unit 1 up would place it in front of a camera unit at 0, so that needs
        ' confirmation.
        If unitNo - 1 = 0 AndAlso m_model.IsCameraUnit(0) Then
            If ShowCameraUnitWarnning("ProcessMoveupMsg") <> DialogResult.Yes Then Exit Sub
        End If

        Dim result As Boolean = m_model.MoveUnit(unitNo, unitNo - 1)

        If Not result Then
            ShowErrorDialog(View, "MessageErrorMoveUnit", "MessageErrorTitle")
        End If
        m_copiedUnitNo.Clear()
        m_measureResult.Clear()
        m_testMeasurePresenter.UpdateDisplay()
        m_flowDiagramPresenter.UpdateFlow()
        RaiseUpdate(UPDATE_TYPE.UnitPropertyTable _
        Or UPDATE_TYPE.ToolMenu _
        Or UPDATE_TYPE.FlowList _
        Or UPDATE_TYPE.ParamArea _
        Or UPDATE_TYPE.Frame)
    End Sub

    ''' <summary>
    ''' ユニットの下移動
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub MoveDownUnit()
        If IsUnitEditing Then Exit Sub
        Dim unitNo As Integer
        unitNo = m_model.SelectedUnitNo
        If unitNo < 0 Then Exit Sub
        ' The last unit cannot move down.
        If unitNo >= UnitCount - 1 Then Exit Sub

        If unitNo = 0 AndAlso m_model.IsCameraUnit(unitNo) Then
            If ShowCameraUnitWarnning("ProcessMovedownMsg") <> DialogResult.Yes Then Exit Sub
        End If

        ' The target skips the count returned by GetGroupUnitCount. For example, unit 2 with a
        ' count of 3 moves with MoveUnit(2, 6).
        Dim count As Integer = m_model.GetGroupUnitCount(unitNo)
        Dim result As Boolean

        result = m_model.MoveUnit(unitNo, unitNo + count + 1)

        If Not result Then
            ShowErrorDialog(View, "MessageErrorMoveUnit", "MessageErrorTitle")
        End If

        m_copiedUnitNo.Clear()
        m_measureResult.Clear()
        m_testMeasurePresenter.UpdateDisplay()
        m_flowDiagramPresenter.UpdateFlow()
        RaiseUpdate(UPDATE_TYPE.UnitPropertyTable _
        Or UPDATE_TYPE.ToolMenu _
        Or UPDATE_TYPE.FlowList _
        Or UPDATE_TYPE.ParamArea _
        Or UPDATE_TYPE.Frame)
    End Sub

    ''' <summary>
    ''' ユニットの移動
    ''' </summary>
    ''' <param name="before"></param>
    ''' <param name="after"></param>
    ''' <remarks></remarks>
    Public Sub MoveUnit(ByVal before As Integer, ByVal after As Integer)
        If IsUnitEditing Then Exit Sub
        If before < 0 Then Exit Sub
        If m_model.GetUnitCount(-1) <= before Then Exit Sub

        ' Returns when the target equals the source or is the position right after it. For
        ' example, moving 4 to 5 does nothing.
        If before = after Then Exit Sub

        If before + 1 = after Then Exit Sub

        ' Targets past the end are clamped to the unit count.
        If after > m_model.GetUnitCount(-1) Then
            after = m_model.GetUnitCount(-1)
        End If
        ' Confirmation is needed when the camera unit at 0 is moved, or when something is dropped
        ' at position 0 in front of it.
        If (before = 0 AndAlso m_model.IsCameraUnit(before)) OrElse (after = 0 AndAlso m_model.IsCameraUnit(0)) Then
            If ShowCameraUnitWarnning("ProcessMovedropMsg") <> DialogResult.Yes Then Exit Sub
        End If

        Dim result As Boolean = m_model.MoveUnit(before, after)
        If Not result Then
            ShowErrorDialog(View, "MessageErrorMoveUnit", "MessageErrorTitle")
        End If

        m_copiedUnitNo.Clear()
        m_measureResult.Clear()
        m_testMeasurePresenter.UpdateDisplay()
        m_flowDiagramPresenter.UpdateFlow()
        RaiseUpdate(UPDATE_TYPE.UnitPropertyTable _
        Or UPDATE_TYPE.ToolMenu _
        Or UPDATE_TYPE.FlowList _
        Or UPDATE_TYPE.ParamArea _
        Or UPDATE_TYPE.Frame)
    End Sub

    ''' <summary>
    ''' ユニットのイネーブル状態の更新
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ChangeUnitEnable()
        Dim unitNo As Integer
        unitNo = m_model.SelectedUnitNo
        ' Flips the selected unit's enable state. The copied unit numbers are kept, since
        ' numbering does not change.
        Dim result = m_model.SetUnitEnable(unitNo, Not m_model.GetUnitEnable(unitNo))
        If Not result Then
            ShowErrorDialog(View, "MessageErrorUnitEnable", "MessageErrorTitle")
        End If
        m_model.CheckMemoryRemain()
        m_testMeasurePresenter.UpdateDisplay()
        m_flowDiagramPresenter.UpdateFlow()

        RaiseUpdate(UPDATE_TYPE.UnitPropertyTable _
        Or UPDATE_TYPE.UnitPropertyValue _
        Or UPDATE_TYPE.ToolMenu _
        Or UPDATE_TYPE.FlowList _
        Or UPDATE_TYPE.ParamArea _
        Or UPDATE_TYPE.Frame)
    End Sub

    ''' <summary>
    ''' ユニットの拡張
    ''' </summary>
    ''' <param name="unitNo"></param>
    ''' <remarks></remarks>
    Public Sub ToggleItemExpand(ByVal unitNo As Integer)
        ' Only the measure times and the flow list are refreshed; unitNo is not used.
        m_flowDiagramPresenter.UpdateUnitMeasureTime()
        RaiseUpdate(UPDATE_TYPE.FlowList Or UPDATE_TYPE.UnitPropertyValue)
    End Sub

    ''' <summary>
    ''' ユニットマスクリストを返す
    ''' </summary>
    ''' <param name="unitNo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetUnitMask(ByVal unitNo As Integer) As Integer
        Return m_model.GetUnitMask(unitNo)
    End Function

    ''' <summary>
    ''' イネーブル設定
    ''' </summary>
    ''' <param name="unitList"></param>
    ''' <remarks></remarks>
    Public Sub ChangeUnitsEnable(ByVal unitList() As UnitFlowItem)
        Dim result As Boolean = True

        ' Each unit is toggled on its own, so a mixed selection swaps each state. For example,
        ' on/off/on becomes off/on/off. The non-short-circuit And tries every unit.
        For Each uf As UnitFlowItem In unitList
            result = result And m_model.SetUnitEnable(uf.UnitNo, _
                          Not m_model.GetUnitEnable(uf.UnitNo))
        Next
        If Not result Then
            ShowErrorDialog(View, "MessageErrorUnitEnable", "MessageErrorTitle")
        End If
        m_model.CheckMemoryRemain()
        m_testMeasurePresenter.UpdateDisplay()
        m_flowDiagramPresenter.UpdateFlow()

        RaiseUpdate(UPDATE_TYPE.UnitPropertyTable _
        Or UPDATE_TYPE.UnitPropertyValue _
        Or UPDATE_TYPE.ToolMenu _
        Or UPDATE_TYPE.FlowList _
        Or UPDATE_TYPE.ParamArea _
        Or UPDATE_TYPE.Frame)
    End Sub

    ''' <summary>
    ''' ユニットの保存
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SaveUnit()
        If IsUnitEditing Then Exit Sub

        Dim filename As String = ""
        Dim sceneNo As Integer = m_model.GetSceneNo()
        Dim unitNo As Integer = m_model.SelectedUnitNo
        Dim unitIdent As String = m_model.GetUnitItemIdent(unitNo)
        ' Builds the default file name from scene, unit and item identifier. For example, scene 0,
        ' unit 3 and identifier Ident give "S0_U3_Ident.unt".
        Dim defaultFileName As String = "S" & sceneNo.ToString() & "_U" & unitNo.ToString() & "_" & unitIdent & ".unt"
        Using explorer As New FileExplorer()
            explorer.Filter = MessageMgr.GetText("UnitFile")
            explorer.FilterIndex = 0
            explorer.RootFolder = GetFzPath(FzPathKind.myDocuments)
            ' The explorer starts in the scene folder but is rooted at the documents path.
            explorer.SelectedFolder = GetFzPath(FzPathKind.Scene)
            explorer.ExSupportFolder = New String() {"RAMDISK"}
            explorer.SelectedFile = defaultFileName

            ' Any result other than OK aborts.
            If explorer.ShowDialog(View) <> DialogResult.OK Then
                Return
            End If

            filename = System.IO.Path.Combine(explorer.SelectedFolder, explorer.SelectedFile)
        End Using

        If Not CheckFileOverWrite(filename) Then Exit Sub

        'ProgressDialogを表示して保存
        Using prgForm As New ProgressForm(m_unitSaveWorker, New UnitSaveArgs(unitNo, filename))
            prgForm.Text = MessageMgr.GetText("ProgresTitle")
            If prgForm.ShowDialog(View) = DialogResult.Cancel Then
                ShowErrorDialog(View, "MessageErrorSaveUnit", "MessageErrorTitle")
            End If
        End Using
    End Sub

    Private WithEvents m_unitSaveWorker As System.ComponentModel.BackgroundWorker

    Private Sub m_unitSaveWorker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles m_unitSaveWorker.DoWork
        Dim args = CType(e.Argument, UnitSaveArgs)
        ' The result object is attached to e.Result first, and its Result is then filled with the
        ' model's Boolean.
        Dim result As New ProgressForm.Result()
        e.Result = result
        result.Result = m_model.SaveUnit(args.UnitNo, args.FilePath)
    End Sub

    ''' <summary>
    ''' ユニットの読み込み
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub LoadUnit()
        If IsUnitEditing Then Exit Sub

        Dim filename As String = ""
        ' The unit is loaded at the position that is selected when the command starts.
        Dim unitNo As Integer = m_model.SelectedUnitNo

        Using explorer As New FileExplorer()
            explorer.ModeOpen = True
            explorer.Filter = MessageMgr.GetText("UnitFile")
            explorer.FilterIndex = 0
            explorer.RootFolder = GetFzPath(FzPathKind.myDocuments)
            explorer.SelectedFolder = GetFzPath(FzPathKind.Scene)
            explorer.ExSupportFolder = New String() {"RAMDISK"}

            If explorer.ShowDialog(View) <> DialogResult.OK Then
                Return
            End If

            filename = System.IO.Path.Combine(explorer.SelectedFolder, explorer.SelectedFile)
        End Using
        ' A load at a camera unit at position 0 needs confirmation, asked after the file was
        ' chosen.
        If unitNo = 0 AndAlso m_model.IsCameraUnit(unitNo) Then
            If ShowCameraUnitWarnning("ProcessInsertLoadUnitMsg") <> DialogResult.Yes Then Exit Sub
        End If
        ShowInfomationDialog(View, "FlowWarnMsg10", "FlowWarnTitle")

        ' A Cancel result is reported as a load error. The refresh below still runs on every path
        ' after this point.
        Using prgForm As New ProgressForm(m_unitLoadWorker, New UnitLoadArgs(unitNo, filename))
            prgForm.Text = MessageMgr.GetText("ProgresTitle")
            If prgForm.ShowDialog(View) = DialogResult.Cancel Then
                ShowErrorDialog(View, "MessageErrorLoadUnit", "MessageErrorTitle")
            End If
        End Using
        m_model.CheckMemoryRemain()
        m_copiedUnitNo.Clear()
        m_measureResult.Clear()
        m_testMeasurePresenter.UpdateDisplay()
        m_flowDiagramPresenter.UpdateFlow()
        RaiseUpdate(UPDATE_TYPE.UnitPropertyTable _
        Or UPDATE_TYPE.ToolMenu _
        Or UPDATE_TYPE.FlowList _
        Or UPDATE_TYPE.ParamArea _
        Or UPDATE_TYPE.Frame)

    End Sub

    Private WithEvents m_unitLoadWorker As System.ComponentModel.BackgroundWorker
    Private Sub m_unitLoadWorker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles m_unitLoadWorker.DoWork
        Dim args = CType(e.Argument, UnitLoadArgs)
        Dim result As New ProgressForm.Result()
        e.Result = result
        ' Same pattern as the save worker: the result is attached, then filled with the model's
        ' Boolean.
        result.Result = m_model.LoadUnit(args.UnitNo, args.FilePath)
    End Sub

    ''' <summary>
    ''' ユニット名変更
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub RenameUnit()
        If IsUnitEditing Then Exit Sub
        Dim unitNo As Integer

        unitNo = m_model.SelectedUnitNo
        If unitNo < 0 Then
            Exit Sub
        End If

        If unitNo >= UnitCount Then Exit Sub
        Using dlg As New UnitRenameForm()
            ' The dialog shows the full title as both source and destination, so OK without edits
            ' writes the same title back.
            Dim beforeName As String = m_model.GetUnitTitleAll(unitNo)
            dlg.Source = beforeName
            dlg.Destination = beforeName
            dlg.UnitNo = unitNo
            If dlg.ShowDialog(View) = DialogResult.OK Then
                Dim ret = m_model.SetUnitTitle(unitNo, dlg.Destination)
                If Not ret Then
                    ShowErrorDialog(View, "MessageErrorRenameUnit", "MessageErrorTitle")
                End If
            End If
        End Using

        ' Runs whether the dialog was accepted or not.
        m_flowDiagramPresenter.UpdateFlow()
        RaiseUpdate(UPDATE_TYPE.UnitPropertyTable _
        Or UPDATE_TYPE.UnitPropertyValue _
        Or UPDATE_TYPE.ToolMenu _
        Or UPDATE_TYPE.FlowList _
        Or UPDATE_TYPE.ParamArea _
        Or UPDATE_TYPE.Frame)
    End Sub

    ''' <summary>
    '''´ユニットのコピー
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub CopyUnit()
        If IsUnitEditing Then Exit Sub
        Dim unitNo As Integer
        unitNo = m_model.SelectedUnitNo
        If unitNo < 0 Then Exit Sub
        If unitNo >= UnitCount Then Exit Sub

        ' 選択ユニットをクリップボードに。
        m_copiedUnitNo.Clear()
        m_copiedUnitNo.Add(unitNo)
        m_flowDiagramPresenter.UpdateTools()
        RaiseUpdate(UPDATE_TYPE.ToolMenu)
    End Sub

    ''' <summary>
    ''' 複数ユニットコピー
    ''' </summary>
    ''' <param name="unitList"></param>
    ''' <remarks></remarks>
    Public Sub CopyUnits(ByVal unitList() As UnitFlowItem)
        If IsUnitEditing Then Exit Sub
        If unitList.Length <= 0 Then
            ShowWarnningDialog(View, "FlowWarnMsg6", "FlowErrorTitle")
            Exit Sub
        End If

        ' 同じ深さのユニットしかコピーできない。
        Dim level As Integer = unitList(0).Level
        For i As Integer = 1 To unitList.Length - 1
            If level <> unitList(i).Level Then
                ShowWarnningDialog(View, "FlowWarnMsg3", "FlowErrorTitle")
                Exit Sub
            End If
        Next

        ' 選択ユニットをクリップボードに。
        m_copiedUnitNo.Clear()
        For Each uf As UnitFlowItem In unitList
            m_copiedUnitNo.Add(uf.UnitNo)
        Next
        m_flowDiagramPresenter.UpdateTools()
        RaiseUpdate(UPDATE_TYPE.ToolMenu)
    End Sub

    ''' <summary>
    ''' 貼り付け
    ''' </summary>
    ''' <remarks>
    ''' コピーユニット分上にずえらしてから貼り付ける
    ''' </remarks>
    Public Sub PasteUnit()
        If IsUnitEditing Then Exit Sub
        Dim unitNo As Integer
        unitNo = m_model.SelectedUnitNo

        If unitNo = 0 AndAlso m_model.IsCameraUnit(0) Then
            If ShowCameraUnitWarnning("ProcessPasteMsg") <> DialogResult.Yes Then Exit Sub
        End If

        Dim result = True

        ' Goes from the last copied number to the first, inserting each at the same position. The
        ' last one is inserted first and is then pushed down by the earlier ones, so the pasted
        ' block keeps its copied order.
        For i As Integer = m_copiedUnitNo.Count - 1 To 0 Step -1
            ' Read before the insert, for the renumbering below.
            Dim count As Integer = m_model.GetGroupUnitCount(m_copiedUnitNo(i))
            result = result And m_model.InsertCopyUnit(m_model.GetSceneNo(), m_copiedUnitNo(i), unitNo)

            ' On failure the copied list is emptied and pasting stops; units already pasted stay
            ' in the flow.
            If Not result Then
                ShowErrorDialog(View, "MessageErrorPasteUnit", "MessageErrorTitle")
                m_copiedUnitNo.Clear()
                Exit For
            End If

            ' Every copied number at or after the paste position is raised by that count. For
            ' example, with count 3, copied numbers 4 and 7 and a paste at 5, the 7 becomes 10 and
            ' the 4 stays.
            For j As Integer = 0 To m_copiedUnitNo.Count - 1
                If m_copiedUnitNo(j) >= unitNo Then
                    m_copiedUnitNo(j) += count
                End If
            Next
        Next

        ' 貼り付け先へ選択を移動
        m_model.SelectedUnitNo = unitNo

        m_model.CheckMemoryRemain()
        m_measureResult.Clear()
        m_testMeasurePresenter.UpdateDisplay()
        m_flowDiagramPresenter.UpdateFlow()
        RaiseUpdate(UPDATE_TYPE.UnitPropertyTable _
        Or UPDATE_TYPE.ToolMenu _
        Or UPDATE_TYPE.FlowList _
        Or UPDATE_TYPE.ParamArea _
        Or UPDATE_TYPE.Frame)

    End Sub

    ''' <summary>
    ''' コピー済み判定
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function IsCopied() As Boolean
        If m_copiedUnitNo.Count > 0 Then Return True
        Return False
    End Function

    ''' <summary>
    ''' 全フィグアエリアの移動
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ChangeArea()
        ' Only OutOfMemoryException is caught; it is handed to SharedClass.ExceptionOutOfMemory.
        Try
            Using dlg As New ChangeAllFigureLocateForm()
                dlg.ShowDialog(View)
            End Using
        Catch ex As System.OutOfMemoryException
            SharedClass.ExceptionOutOfMemory(ex)
        End Try
    End Sub

    ''' <summary>
    ''' ユニットの挿入
    ''' </summary>
    ''' <param name="itemIdent"></param>
    ''' <param name="position">挿入位置</param>
    ''' <remarks></remarks>
    Public Sub InsertUnit(ByVal itemIdent As String, ByVal position As Integer)
        If IsUnitEditing Then Exit Sub

        ' Inserting at position 0 in front of a camera unit needs confirmation.
        If position = 0 AndAlso m_model.IsCameraUnit(0) Then
            If ShowCameraUnitWarnning("ProcessInsertUnitMsg") <> DialogResult.Yes Then Exit Sub
        End If

        ' Positions past the end become an append; for example, with 8 units, position 12 becomes
        ' 8.
        If position > m_model.GetUnitCount(-1) Then
            position = m_model.GetUnitCount(-1)
        End If

        Dim result As Boolean = m_model.InsertUnit(itemIdent, position)
        If Not result Then
            ShowErrorDialog(View, "MessageErrorInsertUnit", "MessageErrorTitle")
        End If
        m_model.CheckMemoryRemain()
        m_copiedUnitNo.Clear()
        m_measureResult.Clear()
        m_testMeasurePresenter.UpdateDisplay()
        m_flowDiagramPresenter.UpdateFlow()
        RaiseUpdate(UPDATE_TYPE.UnitPropertyTable _
        Or UPDATE_TYPE.ToolMenu _
        Or UPDATE_TYPE.FlowList _
        Or UPDATE_TYPE.ParamArea _
        Or UPDATE_TYPE.Frame)
    End Sub

    ''' <summary>
    ''' ユニット挿入
    ''' </summary>
    ''' <param name="srcScene"></param>
    ''' <param name="srcUnit"></param>
    ''' <param name="position"></param>
    ''' <remarks></remarks>
    Public Sub InsertUnit(ByVal srcScene As Integer, ByVal srcUnit As Integer, ByVal position As Integer)
        If IsUnitEditing Then Exit Sub
        If position = 0 AndAlso m_model.IsCameraUnit(0) Then
            If ShowCameraUnitWarnning("ProcessInsertOtherSceneUnitMsg") <> DialogResult.Yes Then Exit Sub
        End If

        If position > m_model.GetUnitCount(-1) Then
            position = m_model.GetUnitCount(-1)
        End If

        ' The information message is always shown before the cross-scene copy.
        ShowInfomationDialog(View, "FlowWarnMsg9", "FlowWarnTitle")
        Dim result As Boolean = m_model.InsertCopyUnit(srcScene, srcUnit, position)

        If Not result Then
            ShowErrorDialog(View, "MessageErrorInsertUnit", "MessageErrorTitle")
        End If
        m_copiedUnitNo.Clear()
        m_measureResult.Clear()
        ' A unit copied from another scene may use variables this scene lacks, so the next cleanup
        ' check is forced.
        m_requiredVariableCheck = True
        m_model.CheckMemoryRemain()
        m_testMeasurePresenter.UpdateDisplay()
        m_flowDiagramPresenter.UpdateFlow()
        RaiseUpdate(UPDATE_TYPE.UnitPropertyTable _
        Or UPDATE_TYPE.ToolMenu _
        Or UPDATE_TYPE.FlowList _
        Or UPDATE_TYPE.ParamArea _
        Or UPDATE_TYPE.Frame)
    End Sub

    ''' <summary>
    ''' 変数の判定
    ''' </summary>
    ''' <param name="element"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CheckVariableElement(ByVal element As String) As Boolean
        Return m_model.CheckVariableElement(element)
    End Function

    ''' <summary>
    ''' 選択中のユニットパラメータ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property SelectedUnitParam() As UnitParam
        Get
            ' Delegates to the unit property presenter, so it needs FormLoad to have run first.
            Return m_unitProperty.SetupUnitParam
        End Get
        Set(ByVal Value As UnitParam)
            m_unitProperty.SetupUnitParam = Value
        End Set
    End Property

    ''' <summary>
    ''' ユニットの設定中判定
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property IsUnitEditing() As Boolean
        Get
            ' Before FormLoad only the count of units in setup matters. After FormLoad, the
            ' property form being visible also counts as editing.
            If m_unitProperty Is Nothing Then Return (GetSetupUnitCount() > 0)

            If GetSetupUnitCount() <= 0 AndAlso Not m_unitProperty.IsVisible Then Return False

            Return True
        End Get
    End Property

    ''' <summary>
    ''' 選択中のユニットの設定
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SetupUnit()
        Dim unitNo As Integer
        unitNo = m_model.SelectedUnitNo
        SetupUnit(unitNo)
    End Sub

    ''' <summary>
    ''' ユニットの設定
    ''' </summary>
    ''' <param name="unitNo"></param>
    ''' <remarks></remarks>
    Public Sub SetupUnit(ByVal unitNo As Integer)
        ' Refused while the property form is open or while the camera settings check fails for
        ' this unit.
        If m_unitProperty.IsVisible Then Exit Sub

        If Not FZ_PanDASupport.FZ_SharedClass.isOpenCameraSettings(unitNo) Then
            Exit Sub
        End If

        ' The reentrancy guard is set here, and every exit below sets it back to False.
        If m_uiShowing Then Exit Sub

        m_uiShowing = True

        If m_model.IsExeStyleUI(unitNo) Then

            ' An external-style UI may open only when no other edit is active and the in-process
            ' edit list is empty.
            If IsUnitEditing OrElse m_editUnitList.Count > 0 Then
                ShowWarnningDialog(View, "messageErrorOpenSetupUi", "ErrorTitle")
                m_uiShowing = False
                Exit Sub
            End If

            Dim result As Boolean = m_model.SetupUnit(unitNo)
            If Not result Then
                m_uiShowing = False
                Exit Sub
            End If
        Else

            ' The unit is listed before SetupUnit2 runs and removed again if it fails, so the list
            ' only holds units with a successful setup.
            If Not m_editUnitList.Contains(unitNo) Then
                m_editUnitList.Add(unitNo)
            End If

            Dim result = m_model.SetupUnit2(unitNo)
            If Not result Then
                If m_editUnitList.Contains(unitNo) Then
                    m_editUnitList.Remove(unitNo)
                End If
                m_uiShowing = False
                Exit Sub
            End If

            ' Side windows are closed and locked while an in-process setup is open; EndSetupUnit
            ' unlocks them.
            m_rightWindowCanOpen = False
            m_rightWindowOpened = False

            m_leftWindowCanOpen = False
            m_leftWindowOpened = False

        End If

        m_procItemPresenter.UpdateEditMode()
        m_flowDiagramPresenter.UpdateEditMode()
        RaiseUpdate(UPDATE_TYPE.UnitPropertyTable _
        Or UPDATE_TYPE.ToolMenu _
        Or UPDATE_TYPE.ParamSelect _
        Or UPDATE_TYPE.ParamArea _
        Or UPDATE_TYPE.FlowList _
        Or UPDATE_TYPE.SceneListWindow _
        Or UPDATE_TYPE.Frame _
        Or UPDATE_TYPE.SideWindow)

        m_uiShowing = False

    End Sub

    ''' <summary>
    ''' ユニットの編集を開始する
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub BeginEditUnit()

        ' Same guards as SetupUnit. The external-style branch differs: it opens the unit property
        ' form instead of an external setup.
        If m_unitProperty.IsVisible Then Exit Sub

        Dim unitNo As Integer
        unitNo = m_model.SelectedUnitNo

        If Not FZ_PanDASupport.FZ_SharedClass.isOpenCameraSettings(unitNo) Then
            Exit Sub
        End If

        If m_uiShowing Then Exit Sub
        m_uiShowing = True

        ' UI未移行の場合
        If m_model.IsExeStyleUI(unitNo) Then
            If IsUnitEditing Then
                ShowWarnningDialog(View, "messageErrorOpenSetupUi", "ErrorTitle")
                m_uiShowing = False
                Exit Sub
            End If
            ' The model starts the edit before the form is shown for that unit.
            m_model.BeginEditUnit(unitNo)
            m_unitProperty.ShowForm(unitNo, View)
        Else
            Dim result = m_model.SetupUnit2(unitNo)
            If Not result Then
                m_uiShowing = False
                Exit Sub
            End If

            ' Here the unit is listed only after SetupUnit2 succeeded.
            If Not m_editUnitList.Contains(unitNo) Then
                m_editUnitList.Add(unitNo)
            End If

        End If

        ' Both side windows are locked in both branches.
        m_rightWindowCanOpen = False
        m_rightWindowOpened = False

        m_leftWindowCanOpen = False
        m_leftWindowOpened = False

        m_procItemPresenter.UpdateEditMode()
        m_flowDiagramPresenter.UpdateEditMode()

        RaiseUpdate(UPDATE_TYPE.UnitPropertyTable _
        Or UPDATE_TYPE.ToolMenu _
        Or UPDATE_TYPE.ParamSelect _
        Or UPDATE_TYPE.ParamArea _
        Or UPDATE_TYPE.FlowList _
        Or UPDATE_TYPE.SceneListWindow _
        Or UPDATE_TYPE.Frame _
        Or UPDATE_TYPE.SideWindow)

        m_uiShowing = False

    End Sub

    ''' <summary>
    ''' ユニット設定終了(キャンセル)
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub EndSetupUnit(ByVal unitNo As Integer)
        ' Removes the unit whether or not a setup was listed for it.
        If m_editUnitList.Contains(unitNo) Then
            m_editUnitList.Remove(unitNo)
        End If

        ' Only when no setup units remain are the side windows unlocked and the edit modes
        ' cleared. They are unlocked, not reopened.
        If GetSetupUnitCount() = 0 Then
            m_rightWindowCanOpen = True
            m_leftWindowCanOpen = True
            m_procItemPresenter.UpdateEditMode()
            m_flowDiagramPresenter.UpdateEditMode()
            m_testMeasurePresenter.UpdateDisplay()

            RaiseUpdate(UPDATE_TYPE.ToolMenu _
                Or UPDATE_TYPE.ParamArea _
                Or UPDATE_TYPE.FlowList _
                Or UPDATE_TYPE.SceneListWindow _
                Or UPDATE_TYPE.Frame _
                Or UPDATE_TYPE.SideWindow)
        Else

            ' Other setups are still open, so only the measurement and the flow list are
            ' refreshed.
            m_testMeasurePresenter.UpdateDisplay()

            RaiseUpdate(UPDATE_TYPE.FlowList)

        End If
    End Sub

    ''' <summary>
    ''' ユニット編集終了(OK)
    ''' </summary>
    ''' <remarks></remarks>
    ''' <param name="unitNo">ユニット番号</param>
    Public Sub EndEditUnitOk(ByVal unitNo As Integer)
        ' The model applies the edit, then the form is hidden and the edit modes refreshed. Side
        ' window locks are not changed here.
        m_model.EndEditUnit(unitNo, Model.ExitMode.OK)
        m_unitProperty.HideForm()
        m_procItemPresenter.UpdateEditMode()
        m_flowDiagramPresenter.UpdateEditMode()

        RaiseUpdate(UPDATE_TYPE.ToolMenu _
        Or UPDATE_TYPE.ParamArea _
        Or UPDATE_TYPE.SceneListWindow _
        Or UPDATE_TYPE.Frame)
    End Sub

    ''' <summary>
    ''' ユニット編集終了（キャンセル)
    ''' </summary>
    ''' <remarks></remarks>
    ''' <param name="unitNo">ユニット番号</param>
    Public Sub EndEditUnitCancel(ByVal unitNo As Integer)

        ' Same order as EndEditUnitOk, with Cancel passed to the model.
        m_model.EndEditUnit(unitNo, Model.ExitMode.Cancel)
        m_unitProperty.HideForm()
        m_procItemPresenter.UpdateEditMode()
        m_flowDiagramPresenter.UpdateEditMode()

        RaiseUpdate(UPDATE_TYPE.ToolMenu _
        Or UPDATE_TYPE.ParamArea _
        Or UPDATE_TYPE.SceneListWindow _
        Or UPDATE_TYPE.Frame)
    End Sub

    ''' <summary>
    ''' 外部スタイルUIを使用しているかどうか
    ''' </summary>
    ''' <param name="unitNo">ユニット番号</param>
    ''' <returns>外部スタイルUI使用時はTrue、それ以外はFalse</returns>
    Public Function IsExeStyleUI(ByVal unitNo As Integer) As Boolean
        Return m_model.IsExeStyleUI(unitNo)
    End Function

    ''' <summary>
    ''' ユニット編集リストを取得する
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property EditUnitList() As List(Of Integer)
        Get
            ' Returns the live list, so callers see later additions and removals.
            Return m_editUnitList
        End Get
    End Property

    ''' <summary>
    ''' シーン設定
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ShowSceneInfo()
        ' After the scene settings dialog closes, the tool menu and the scene list are redrawn.
        Using frm As New SceneInfoForm(m_model.GetSceneNo())
            frm.ShowDialog(View)
        End Using
        RaiseUpdate(UPDATE_TYPE.ToolMenu Or UPDATE_TYPE.SceneList)
    End Sub

    ''' <summary>
    ''' ユニット隠蔽モードの設定
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SetUnitHideMode()
        Using frm As New HideModeSettingForm()
            frm.ShowDialog(View)
        End Using
    End Sub

    ''' <summary>
    ''' バリアブル系コマンドの有効判定
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function IsParamCopied() As Boolean
        ' Reads the system clipboard on every call, so text copied by other programs also counts.
        Return CopiedParamVar IsNot Nothing
    End Function

    ''' <summary>
    ''' コピーされた変数
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks>
    ''' クリップボードに文字列でコピーされていない場合はNothingを返す。
    ''' </remarks>
    Public Property CopiedParamVar() As String
        Get
            ' Returns Nothing when the clipboard has no text. A lone line break reads as "".
            If Not Clipboard.ContainsText Then Return Nothing
            Dim pastText As String = Clipboard.GetText()
            If pastText = vbCrLf Then Return ""
            ' Cuts at the last line break. For example, "a", break, "b", break gives "a", break,
            ' "b"; the ending is removed only when the text ends with a line break.
            If pastText.EndsWith(vbCrLf) Then
                pastText = pastText.Substring(0, pastText.LastIndexOf(vbCrLf))
            End If
            Return pastText
        End Get
        Set(ByVal value As String)
            ' Nothing clears the whole clipboard; Initialize relies on this.
            If value Is Nothing Then
                Clipboard.Clear()
                Exit Property
            End If
            ' Clipboard.SetText throws for an empty string, so "" is stored as a single space and
            ' reads back as " ".
            If value = "" Then
                value = " "
            End If
            Clipboard.SetText(value)
        End Set
    End Property

    ''' <summary>
    ''' ユニットフローにドラッグが入りました
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Sub UnitFlowDragEnter(ByVal e As DragEventArgs)
        ' Accepts a process item identifier ("ProcItem") or a unit from a scene ("SceneUnit") as a
        ' copy; any other data is refused.
        If e.Data.GetDataPresent("ProcItem") Then
            e.Effect = DragDropEffects.Copy
        ElseIf e.Data.GetDataPresent("SceneUnit") Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' ユニットフローにドロップされました
    ''' </summary>
    ''' <param name="unitNo"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Sub UnitFlowDragDrop(ByVal unitNo As Integer, ByVal e As DragEventArgs)
        ' The drop target's unit number becomes the insert position, and each format goes to its
        ' InsertUnit overload.
        If e.Data.GetDataPresent("ProcItem") Then
            Dim itemIdent As String = CType(e.Data.GetData("ProcItem"), String)
            InsertUnit(itemIdent, unitNo)
        ElseIf e.Data.GetDataPresent("SceneUnit") Then
            Dim info = CType(e.Data.GetData("SceneUnit"), UnitInfo)
            InsertUnit(info.sceneNo, info.unitNo, unitNo)
        End If
    End Sub

    ''' <summary>
    ''' ユニットフローのアイコンにマウスが重なっている間呼ばれます
    ''' </summary>
    ''' <param name="unitNo"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Sub UnitFlowDragOver(ByVal unitNo As Integer, ByVal e As DragEventArgs)
        ' Hovering where no unit is (negative number) refuses the drop.
        If unitNo < 0 Then
            e.Effect = DragDropEffects.None
            Exit Sub
        End If

        If e.Data.GetDataPresent("ProcItem") Then
            e.Effect = DragDropEffects.Copy
        ElseIf e.Data.GetDataPresent("SceneUnit") Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Public Property IsDragging() As Boolean
        Get
            Return m_isDrag
        End Get
        Set(ByVal value As Boolean)
            ' Returns early when unchanged; a change refreshes the flow tools.
            If m_isDrag = value Then Exit Property
            m_isDrag = value
            m_flowDiagramPresenter.UpdateTools()
        End Set
    End Property

    ''' <summary>
    ''' ユニットフローのアイコンのドラッグ開始
    ''' </summary>
    ''' <param name="parent"></param>
    ''' <param name="unitNo"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Sub UnitFlowDragEffectStart(ByVal parent As System.Windows.Forms.Control, ByVal unitNo As Integer, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' No drag image is prepared during editing, while one is active, or for a negative unit.
        If IsUnitEditing Then Exit Sub
        If m_unitFlowDrag Then Exit Sub
        If unitNo < 0 Then Exit Sub
        m_unitFlowDrag = True

        ' Width 256 and height itemHeight + 4. For example, with 45 the bitmap is 256x49, the icon
        ' 39x39 at (3,3) and the text starts at x 48.
        Dim bmp As New Bitmap(256, m_itemHight + 4)
        Dim g As Graphics = Graphics.FromImage(bmp)
        g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

        g.DrawImage(m_model.GetIconImage(unitNo), 3, 3, m_itemHight - 6, m_itemHight - 6)

        Using textBrush As New SolidBrush(parent.ForeColor)
            g.DrawString(unitNo.ToString() + "." + m_model.GetUnitTitle(unitNo), parent.Font, _
                         textBrush, m_itemHight + 3, 3)
        End Using
        g.Dispose()

        ' The list keeps only this bitmap. ImageSize is set before Add so the image list does not
        ' scale it to another size.
        m_dragImage.Images.Clear()
        m_dragImage.ImageSize = bmp.Size
        m_dragImage.Images.Add(bmp)

        ' The native drag image starts on the first move, not here.
        m_unitFlowDragShown = False
    End Sub

    ''' <summary>
    ''' ユニットフローのアイコンのドラッグ終了
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Sub UnitFlowDragEffectEnd(ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Does nothing unless a drag was started, then ends the native drag and restores the
        ' cursor.
        If Not m_unitFlowDrag Then Exit Sub
        m_unitFlowDrag = False
        m_unitFlowDragShown = False

        Win32ImageList.ImageList_EndDrag()
        System.Windows.Forms.Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' ユニットフローのアイコンがドラッグされている間呼ばれます
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Sub UnitFlowDragEffectMove(ByVal e As System.Windows.Forms.MouseEventArgs)
        If Not m_unitFlowDrag Then Exit Sub

        ' On the first move the cursor becomes a hand and the native drag starts with image 0 and
        ' hotspot offset (-12, 0). It is entered on the desktop window, so the image can follow
        ' the screen cursor outside this form.
        If Not m_unitFlowDragShown Then
            m_unitFlowDragShown = True
            System.Windows.Forms.Cursor.Current = Cursors.Hand
            Win32ImageList.ImageList_BeginDrag(m_dragImage.Handle, 0, -12, 0)         '画像を作成
            Win32ImageList.ImageList_DragEnter(Win32ImageList.GetDesktopWindow, _
                                               Cursor.Position.X, Cursor.Position.Y)
        End If

        ' Moves the drag image to the screen cursor position on every move.
        Win32ImageList.ImageList_DragMove(Cursor.Position.X, Cursor.Position.Y)
    End Sub

    Private WithEvents m_varSaveWorker As System.ComponentModel.BackgroundWorker
    Private Sub m_varSaveWorker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles m_varSaveWorker.DoWork
        Dim args = CType(e.Argument, VariableSaveArgs)
        Dim result As New ProgressForm.Result()
        e.Result = result
        Try
            ' Scene variables are always exported. System variables choose by lowercased
            ' extension: ".sym" or ".SYM" uses SaveSystemVariables, and anything else is exported.
            Select Case args.VariableKind
                Case VariableKind.Scene
                    result.Result = m_model.ExportSceneVariables(args.FilePath)
                Case VariableKind.System
                    Dim ext As String = System.IO.Path.GetExtension(args.FilePath).ToLower()
                    If ext = ".sym" Then
                        result.Result = m_model.SaveSystemVariables(args.FilePath)
                    Else
                        result.Result = m_model.ExportSystemVariables(args.FilePath)
                    End If
            End Select
        Catch ex As Exception
            result.Result = False
        End Try
    End Sub

    Private WithEvents m_varLoadWorker As System.ComponentModel.BackgroundWorker
    Private Sub m_varLoadWorker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles m_varLoadWorker.DoWork
        Dim args = CType(e.Argument, VariableSaveArgs)
        Dim result As New ProgressForm.Result()
        e.Result = result
        Try
            ' Mirrors the save worker: scene always imports; for system, ".sym" loads and any
            ' other extension imports.
            Select Case args.VariableKind
                Case VariableKind.Scene
                    result.Result = m_model.ImportSceneVariables(args.FilePath)
                Case VariableKind.System
                    Dim ext As String = System.IO.Path.GetExtension(args.FilePath).ToLower()
                    If ext = ".sym" Then
                        result.Result = m_model.LoadSystemVariables(args.FilePath)
                    Else
                        result.Result = m_model.ImportSystemVariables(args.FilePath)
                    End If
            End Select
        Catch ex As Exception
            result.Result = False
        End Try
    End Sub

    Private WithEvents m_saveDataWorker As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' The whole save is one model call; any exception becomes False.
    ''' </summary>
    Private Sub m_saveDataWorker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles m_saveDataWorker.DoWork
        Dim result As New ProgressForm.Result()
        e.Result = result
        Try
            result.Result = m_model.SaveData()
        Catch ex As Exception
            result.Result = False
        End Try
    End Sub

    Private WithEvents m_reloadAllWorker As System.ComponentModel.BackgroundWorker
    Private Sub m_reloadAllWorker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles m_reloadAllWorker.DoWork
        Dim result As New ProgressForm.Result()
        e.Result = result
        Try
            ' The non-short-circuit And still reloads system variables after a failed scene group
            ' reload, and the result is False if either step failed.
            result.Result = m_model.ReloadSceneGroup()
            result.Result = result.Result And m_model.ReloadSystemVariable()
        Catch ex As Exception
            result.Result = False
        End Try
    End Sub

End Class
