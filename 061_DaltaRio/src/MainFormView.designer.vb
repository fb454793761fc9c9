Partial Class MainFormView
    Inherits AppFrameLib.PanDAView

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainFormView))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle62 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.ufwFlow = New FZ_CustomControl.UnitFlow
        Me.cmenuUnitFlow = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmenuAddFolder = New System.Windows.Forms.ToolStripMenuItem
        Me.cmenuAddFreeBlock = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator
        Me.cmenuLoad = New System.Windows.Forms.ToolStripMenuItem
        Me.cmenuSave = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator
        Me.cmenuShowLink = New System.Windows.Forms.ToolStripMenuItem
        Me.cmenuCleanup = New System.Windows.Forms.ToolStripMenuItem
        Me.cmenuAreaSet = New System.Windows.Forms.ToolStripMenuItem
        Me.cmenuUnitHideMode = New System.Windows.Forms.ToolStripMenuItem
        Me.cmenuSceneInfo = New System.Windows.Forms.ToolStripMenuItem
        Me.cmenuMulti = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripSeparator
        Me.cmenuMoveUp = New System.Windows.Forms.ToolStripMenuItem
        Me.cmenuMoveDown = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem30 = New System.Windows.Forms.ToolStripSeparator
        Me.cmenuCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.cmenuPaste = New System.Windows.Forms.ToolStripMenuItem
        Me.cmenuDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator
        Me.cmenuRename = New System.Windows.Forms.ToolStripMenuItem
        Me.cmenuEnable = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem31 = New System.Windows.Forms.ToolStripSeparator
        Me.cmenuSetting = New System.Windows.Forms.ToolStripMenuItem
        Me.toolFlow2 = New DaltaRio.ToolStripEx
        Me.btnMultiSelect = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.btnUnitUp = New System.Windows.Forms.ToolStripButton
        Me.btnUnitDown = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.btnUnitCopy = New System.Windows.Forms.ToolStripButton
        Me.btnUnitPaste = New System.Windows.Forms.ToolStripButton
        Me.btnUnitDelete = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.btnUnitRename = New System.Windows.Forms.ToolStripButton
        Me.btnUnitEnable = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator
        Me.btnUnitSetting = New System.Windows.Forms.ToolStripButton
        Me.tbarFlowSize = New System.Windows.Forms.TrackBar
        Me.toolFlow1 = New DaltaRio.ToolStripEx
        Me.btnAllMenu = New System.Windows.Forms.ToolStripSplitButton
        Me.tmenuAddFolder = New System.Windows.Forms.ToolStripMenuItem
        Me.tmenuAddFreeBlock = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.tmenuSave = New System.Windows.Forms.ToolStripMenuItem
        Me.tmenuLoad = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.tmenuShowLink = New System.Windows.Forms.ToolStripMenuItem
        Me.tmenuCleanup = New System.Windows.Forms.ToolStripMenuItem
        Me.tmenuAreaSet = New System.Windows.Forms.ToolStripMenuItem
        Me.tmenuUnitHideMode = New System.Windows.Forms.ToolStripMenuItem
        Me.tmenuSceneInfo = New System.Windows.Forms.ToolStripMenuItem
        Me.tmenuMulti = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripSeparator
        Me.tmenuMoveUp = New System.Windows.Forms.ToolStripMenuItem
        Me.tmenuMoveDown = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator
        Me.tmenuCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.tmenuPaste = New System.Windows.Forms.ToolStripMenuItem
        Me.tmenuDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem26 = New System.Windows.Forms.ToolStripSeparator
        Me.tmenuRename = New System.Windows.Forms.ToolStripMenuItem
        Me.tmenuEnable = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem27 = New System.Windows.Forms.ToolStripSeparator
        Me.tmenuSetting = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.btnAddFolder = New System.Windows.Forms.ToolStripButton
        Me.btnAddFreeBlock = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.btnUnitLoad = New System.Windows.Forms.ToolStripButton
        Me.btnUnitSave = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.btnShowLink = New System.Windows.Forms.ToolStripButton
        Me.btnCleanup = New System.Windows.Forms.ToolStripButton
        Me.btnAreaSet = New System.Windows.Forms.ToolStripButton
        Me.btnUnitHideMode = New System.Windows.Forms.ToolStripButton
        Me.btnFlowDiagram = New System.Windows.Forms.ToolStripButton
        Me.btnSceneInfo = New System.Windows.Forms.ToolStripButton
        Me.lblFlowTitle = New System.Windows.Forms.Label
        Me.toolUnitParam = New DaltaRio.ToolStripEx
        Me.toolUnitEditBase = New System.Windows.Forms.ToolStripDropDownButton
        Me.toolUnitEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.toolUnitEditOld = New System.Windows.Forms.ToolStripMenuItem
        Me.toolUnitAvailability = New System.Windows.Forms.ToolStripMenuItem
        Me.lblUnitParam = New System.Windows.Forms.Label
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.dgvSceneVar = New DaltaRio.SafeDataGridView
        Me.colScNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colScName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cmenuSceneVar = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmenuScOpen = New System.Windows.Forms.ToolStripMenuItem
        Me.cmenuScSave = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem19 = New System.Windows.Forms.ToolStripSeparator
        Me.cmenuScAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.cmenuScCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripSeparator
        Me.cmenuScDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripSeparator
        Me.cmenuShowLink1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem23 = New System.Windows.Forms.ToolStripSeparator
        Me.cmenuScFilter = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripSeparator
        Me.cmenuScRefresh = New System.Windows.Forms.ToolStripMenuItem
        Me.colScType = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colScNameSet = New System.Windows.Forms.DataGridViewButtonColumn
        Me.colScElement = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colScArraydef = New DaltaRio.DataGridViewDisableButtonColumn
        Me.colScInit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colScInitSet = New System.Windows.Forms.DataGridViewButtonColumn
        Me.colScValue = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colScValueSet = New System.Windows.Forms.DataGridViewButtonColumn
        Me.colScComment = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colScCommentSet = New System.Windows.Forms.DataGridViewButtonColumn
        Me.toolScVar = New DaltaRio.ToolStripEx
        Me.btnScOpen = New System.Windows.Forms.ToolStripButton
        Me.btnScSave = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.btnScAdd = New System.Windows.Forms.ToolStripButton
        Me.btnScCopy = New System.Windows.Forms.ToolStripButton
        Me.btnScRemove = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.btnShowLink2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.txtScFilter = New System.Windows.Forms.ToolStripTextBox
        Me.btnScFilter = New System.Windows.Forms.ToolStripButton
        Me.lblScAvailable = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator
        Me.btnScRefresh = New System.Windows.Forms.ToolStripButton
        Me.lblScVarTitle = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.dgvSystemVar = New DaltaRio.SafeDataGridView
        Me.colSyNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colSyName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cmenuSystemVar = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmenuSysOpen = New System.Windows.Forms.ToolStripMenuItem
        Me.cmenuSysOpen2 = New System.Windows.Forms.ToolStripMenuItem
        Me.cmenuSysSave = New System.Windows.Forms.ToolStripMenuItem
        Me.cmenuSysLoadBase = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem21 = New System.Windows.Forms.ToolStripSeparator
        Me.cmenuSysAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.cmenuSysCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.cmenuSysDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem15 = New System.Windows.Forms.ToolStripSeparator
        Me.cmenuShowLink2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem25 = New System.Windows.Forms.ToolStripSeparator
        Me.cmenuSysFilter = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripSeparator
        Me.cmenuSysRefresh = New System.Windows.Forms.ToolStripMenuItem
        Me.colSyType = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colSyNameSet = New System.Windows.Forms.DataGridViewButtonColumn
        Me.colSyElement = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colSyArrayDef = New DaltaRio.DataGridViewDisableButtonColumn
        Me.colSyInit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colSyInitSet = New System.Windows.Forms.DataGridViewButtonColumn
        Me.colSyValue = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colSyValueSet = New System.Windows.Forms.DataGridViewButtonColumn
        Me.colSyComment = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colSyCommentSet = New System.Windows.Forms.DataGridViewButtonColumn
        Me.toolSysVar = New DaltaRio.ToolStripEx
        Me.btnSysOpen = New System.Windows.Forms.ToolStripButton
        Me.btnSysSave = New System.Windows.Forms.ToolStripButton
        Me.btnSysLoadBase = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator
        Me.btnSysAdd = New System.Windows.Forms.ToolStripButton
        Me.btnSysCopy = New System.Windows.Forms.ToolStripButton
        Me.btnSysRemove = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.btnShowLink3 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator
        Me.txtSysFilter = New System.Windows.Forms.ToolStripTextBox
        Me.btnSysFilter = New System.Windows.Forms.ToolStripButton
        Me.lblSyAvailable = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator
        Me.btnSysRefresh = New System.Windows.Forms.ToolStripButton
        Me.btnSysOpen2 = New System.Windows.Forms.ToolStripButton
        Me.lblSystemVarTitle = New System.Windows.Forms.Label
        Me.imgTabIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.menuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.menuSaveData = New System.Windows.Forms.ToolStripMenuItem
        Me.menuSaveTemplate = New System.Windows.Forms.ToolStripMenuItem
        Me.menuSaveBaseSysVar = New System.Windows.Forms.ToolStripMenuItem
        Me.menuSceneGroupReload = New System.Windows.Forms.ToolStripMenuItem
        Me.menuBaseSystemVarReload = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem34 = New System.Windows.Forms.ToolStripSeparator
        Me.menuClose = New System.Windows.Forms.ToolStripMenuItem
        Me.menuEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.menuSceneMaintenance = New System.Windows.Forms.ToolStripMenuItem
        Me.menuRegisterImage = New System.Windows.Forms.ToolStripMenuItem
        Me.menuDisplay = New System.Windows.Forms.ToolStripMenuItem
        Me.menuLargeIcon = New System.Windows.Forms.ToolStripMenuItem
        Me.menuToolStyle = New System.Windows.Forms.ToolStripMenuItem
        Me.menuStyleFlow1 = New System.Windows.Forms.ToolStripMenuItem
        Me.menuStyleFlow2 = New System.Windows.Forms.ToolStripMenuItem
        Me.menuFlow = New System.Windows.Forms.ToolStripMenuItem
        Me.menuAddFolder = New System.Windows.Forms.ToolStripMenuItem
        Me.menuAddFreeBlock = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.menuLoad = New System.Windows.Forms.ToolStripMenuItem
        Me.menuSave = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.menuShowLink = New System.Windows.Forms.ToolStripMenuItem
        Me.menuCleanup = New System.Windows.Forms.ToolStripMenuItem
        Me.menuAreaSet = New System.Windows.Forms.ToolStripMenuItem
        Me.menuUnitHideMode = New System.Windows.Forms.ToolStripMenuItem
        Me.menuSceneInfo = New System.Windows.Forms.ToolStripMenuItem
        Me.menuMulti = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem28 = New System.Windows.Forms.ToolStripSeparator
        Me.menuMoveUp = New System.Windows.Forms.ToolStripMenuItem
        Me.menuMoveDown = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem29 = New System.Windows.Forms.ToolStripSeparator
        Me.menuCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.menuPaste = New System.Windows.Forms.ToolStripMenuItem
        Me.menuDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.menuRename = New System.Windows.Forms.ToolStripMenuItem
        Me.menuEnable = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.menuSetting = New System.Windows.Forms.ToolStripMenuItem
        Me.menuSceneVariable = New System.Windows.Forms.ToolStripMenuItem
        Me.menuScOpen = New System.Windows.Forms.ToolStripMenuItem
        Me.menuScSave = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem18 = New System.Windows.Forms.ToolStripSeparator
        Me.menuScAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.menuScCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripSeparator
        Me.menuScDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripSeparator
        Me.menuShowLink1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem22 = New System.Windows.Forms.ToolStripSeparator
        Me.menuScFilter = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem32 = New System.Windows.Forms.ToolStripSeparator
        Me.menuScRefresh = New System.Windows.Forms.ToolStripMenuItem
        Me.menuSystemVariable = New System.Windows.Forms.ToolStripMenuItem
        Me.menuSysOpen = New System.Windows.Forms.ToolStripMenuItem
        Me.menuSysOpen2 = New System.Windows.Forms.ToolStripMenuItem
        Me.menuSysSave = New System.Windows.Forms.ToolStripMenuItem
        Me.menuSysLoadBase = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem20 = New System.Windows.Forms.ToolStripSeparator
        Me.menuSysAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.menuSysCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem16 = New System.Windows.Forms.ToolStripSeparator
        Me.menuSysDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem17 = New System.Windows.Forms.ToolStripSeparator
        Me.menuShowLink2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem24 = New System.Windows.Forms.ToolStripSeparator
        Me.menuSysFilter = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem33 = New System.Windows.Forms.ToolStripSeparator
        Me.menuSysRefresh = New System.Windows.Forms.ToolStripMenuItem
        Me.menuBaseData = New System.Windows.Forms.ToolStripMenuItem
        Me.menuSceneTemplate = New System.Windows.Forms.ToolStripMenuItem
        Me.menuBaseSystemVariable = New System.Windows.Forms.ToolStripMenuItem
        Me.menuMacroLibrary = New System.Windows.Forms.ToolStripMenuItem
        Me.menuLayoutGallery = New System.Windows.Forms.ToolStripMenuItem
        Me.menuDialogGallery = New System.Windows.Forms.ToolStripMenuItem
        Me.tipInfo = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnlBaseArea = New System.Windows.Forms.Panel
        Me.pnlRightSpacer = New System.Windows.Forms.Panel
        Me.pnlLeftSpacer = New System.Windows.Forms.Panel
        Me.popLeftSideWindow = New DaltaRio.PopupPanel
        Me.tabScene = New System.Windows.Forms.TabPage
        Me.pnlScene = New System.Windows.Forms.Panel
        Me.popRightSideWindow = New DaltaRio.PopupPanel
        Me.tabProcItem = New System.Windows.Forms.TabPage
        Me.pnlProcItem = New System.Windows.Forms.Panel
        Me.pnlBottom = New DaltaRio.DrawGripPanel
        Me.btnClose = New System.Windows.Forms.Button
        Me.DataGridViewButtonColumn1 = New System.Windows.Forms.DataGridViewButtonColumn
        Me.DataGridViewDisableButtonColumn1 = New DaltaRio.DataGridViewDisableButtonColumn
        Me.DataGridViewButtonColumn2 = New System.Windows.Forms.DataGridViewButtonColumn
        Me.DataGridViewButtonColumn3 = New System.Windows.Forms.DataGridViewButtonColumn
        Me.DataGridViewButtonColumn4 = New System.Windows.Forms.DataGridViewButtonColumn
        Me.DataGridViewButtonColumn5 = New System.Windows.Forms.DataGridViewButtonColumn
        Me.DataGridViewDisableButtonColumn2 = New DaltaRio.DataGridViewDisableButtonColumn
        Me.DataGridViewButtonColumn6 = New System.Windows.Forms.DataGridViewButtonColumn
        Me.DataGridViewButtonColumn7 = New System.Windows.Forms.DataGridViewButtonColumn
        Me.DataGridViewButtonColumn8 = New System.Windows.Forms.DataGridViewButtonColumn
        Me.DataGridViewDisableButtonColumn3 = New DaltaRio.DataGridViewDisableButtonColumn
        Me.DataGridViewDisableButtonColumn4 = New DaltaRio.DataGridViewDisableButtonColumn
        Me.DataGridViewDisableButtonColumn5 = New DaltaRio.DataGridViewDisableButtonColumn
        Me.DataGridViewDisableButtonColumn6 = New DaltaRio.DataGridViewDisableButtonColumn
        Me.DataGridViewButtonColumn9 = New System.Windows.Forms.DataGridViewButtonColumn
        Me.DataGridViewButtonColumn10 = New System.Windows.Forms.DataGridViewButtonColumn
        Me.DataGridViewButtonColumn11 = New System.Windows.Forms.DataGridViewButtonColumn
        Me.TabControl1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.cmenuUnitFlow.SuspendLayout()
        Me.toolFlow2.SuspendLayout()
        CType(Me.tbarFlowSize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.toolFlow1.SuspendLayout()
        Me.toolUnitParam.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.dgvSceneVar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmenuSceneVar.SuspendLayout()
        Me.toolScVar.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.dgvSystemVar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmenuSystemVar.SuspendLayout()
        Me.toolSysVar.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.pnlBaseArea.SuspendLayout()
        Me.popLeftSideWindow.SuspendLayout()
        Me.tabScene.SuspendLayout()
        Me.popRightSideWindow.SuspendLayout()
        Me.tabProcItem.SuspendLayout()
        Me.pnlBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.TabControl1.Location = New System.Drawing.Point(22, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(974, 659)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.SplitContainer1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 24)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(966, 631)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Flow"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.ufwFlow)
        Me.SplitContainer1.Panel1.Controls.Add(Me.toolFlow2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.tbarFlowSize)
        Me.SplitContainer1.Panel1.Controls.Add(Me.toolFlow1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblFlowTitle)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.SplitContainer1.Panel2.Controls.Add(Me.toolUnitParam)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblUnitParam)
        Me.SplitContainer1.Size = New System.Drawing.Size(966, 631)
        Me.SplitContainer1.SplitterDistance = 307
        Me.SplitContainer1.TabIndex = 0
        '
        'ufwFlow
        '
        Me.ufwFlow.AllowDrop = True
        Me.ufwFlow.BackColor = System.Drawing.SystemColors.Control
        Me.ufwFlow.ContextMenuStrip = Me.cmenuUnitFlow
        Me.ufwFlow.DataIdent = ""
        Me.ufwFlow.DataType = FZ_CustomControl.DATATYPE.unknown
        Me.ufwFlow.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ufwFlow.ItemHeight = 45
        Me.ufwFlow.Location = New System.Drawing.Point(0, 66)
        Me.ufwFlow.Mode = FZ_CustomControl.UnitFlowMode.Scene
        Me.ufwFlow.MultiSelect = False
        Me.ufwFlow.Name = "ufwFlow"
        Me.ufwFlow.RefreshEnabled = True
        Me.ufwFlow.RefreshWindow = Nothing
        Me.ufwFlow.Size = New System.Drawing.Size(307, 539)
        Me.ufwFlow.StopChangeEvent = True
        Me.ufwFlow.TabIndex = 1
        Me.ufwFlow.Text = "UnitFlow1"
        Me.ufwFlow.TextIdent = ""
        Me.ufwFlow.TransparentBackground = True
        Me.ufwFlow.UnitNo = -1
        '
        'cmenuUnitFlow
        '
        Me.cmenuUnitFlow.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmenuAddFolder, Me.cmenuAddFreeBlock, Me.ToolStripMenuItem4, Me.cmenuLoad, Me.cmenuSave, Me.ToolStripMenuItem5, Me.cmenuShowLink, Me.cmenuCleanup, Me.cmenuAreaSet, Me.cmenuUnitHideMode, Me.cmenuSceneInfo, Me.cmenuMulti, Me.ToolStripMenuItem7, Me.cmenuMoveUp, Me.cmenuMoveDown, Me.ToolStripMenuItem30, Me.cmenuCopy, Me.cmenuPaste, Me.cmenuDelete, Me.ToolStripMenuItem6, Me.cmenuRename, Me.cmenuEnable, Me.ToolStripMenuItem31, Me.cmenuSetting})
        Me.cmenuUnitFlow.Name = "cmenuUnitFlow"
        Me.cmenuUnitFlow.Size = New System.Drawing.Size(189, 436)
        '
        'cmenuAddFolder
        '
        Me.cmenuAddFolder.Image = My.Resources.Resources.AddFolder
        Me.cmenuAddFolder.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.cmenuAddFolder.Name = "cmenuAddFolder"
        Me.cmenuAddFolder.Size = New System.Drawing.Size(188, 22)
        Me.cmenuAddFolder.Text = "Add folder"
        '
        'cmenuAddFreeBlock
        '
        Me.cmenuAddFreeBlock.Image = My.Resources.Resources.FreeBlock
        Me.cmenuAddFreeBlock.Name = "cmenuAddFreeBlock"
        Me.cmenuAddFreeBlock.Size = New System.Drawing.Size(188, 22)
        Me.cmenuAddFreeBlock.Text = "FreeBlock"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(185, 6)
        '
        'cmenuLoad
        '
        Me.cmenuLoad.Image = My.Resources.Resources.openHS
        Me.cmenuLoad.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmenuLoad.Name = "cmenuLoad"
        Me.cmenuLoad.Size = New System.Drawing.Size(188, 22)
        Me.cmenuLoad.Text = "Load unit"
        '
        'cmenuSave
        '
        Me.cmenuSave.Image = My.Resources.Resources.saveHS
        Me.cmenuSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmenuSave.Name = "cmenuSave"
        Me.cmenuSave.Size = New System.Drawing.Size(188, 22)
        Me.cmenuSave.Text = "Save unit"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(185, 6)
        '
        'cmenuShowLink
        '
        Me.cmenuShowLink.Image = CType(resources.GetObject("cmenuShowLink.Image"), System.Drawing.Image)
        Me.cmenuShowLink.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmenuShowLink.Name = "cmenuShowLink"
        Me.cmenuShowLink.Size = New System.Drawing.Size(188, 22)
        Me.cmenuShowLink.Text = "Variable allocation list"
        '
        'cmenuCleanup
        '
        Me.cmenuCleanup.Image = CType(resources.GetObject("cmenuCleanup.Image"), System.Drawing.Image)
        Me.cmenuCleanup.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.cmenuCleanup.Name = "cmenuCleanup"
        Me.cmenuCleanup.Size = New System.Drawing.Size(188, 22)
        Me.cmenuCleanup.Text = "Cleanup"
        '
        'cmenuAreaSet
        '
        Me.cmenuAreaSet.Image = My.Resources.Resources.Figure
        Me.cmenuAreaSet.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.cmenuAreaSet.Name = "cmenuAreaSet"
        Me.cmenuAreaSet.Size = New System.Drawing.Size(188, 22)
        Me.cmenuAreaSet.Text = "Area set"
        '
        'cmenuUnitHideMode
        '
        Me.cmenuUnitHideMode.Image = My.Resources.Resources.Visible_16x
        Me.cmenuUnitHideMode.Name = "cmenuUnitHideMode"
        Me.cmenuUnitHideMode.Size = New System.Drawing.Size(188, 22)
        Me.cmenuUnitHideMode.Text = "Unit hide mode"
        '
        'cmenuSceneInfo
        '
        Me.cmenuSceneInfo.Image = My.Resources.Resources.Information
        Me.cmenuSceneInfo.Name = "cmenuSceneInfo"
        Me.cmenuSceneInfo.Size = New System.Drawing.Size(188, 22)
        Me.cmenuSceneInfo.Text = "Scene info"
        '
        'cmenuMulti
        '
        Me.cmenuMulti.CheckOnClick = True
        Me.cmenuMulti.Image = My.Resources.Resources.Webcontrol_Multiview
        Me.cmenuMulti.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.cmenuMulti.Name = "cmenuMulti"
        Me.cmenuMulti.Size = New System.Drawing.Size(188, 22)
        Me.cmenuMulti.Text = "Multi select"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(185, 6)
        '
        'cmenuMoveUp
        '
        Me.cmenuMoveUp.Image = My.Resources.Resources.btnMoveUp
        Me.cmenuMoveUp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmenuMoveUp.Name = "cmenuMoveUp"
        Me.cmenuMoveUp.Size = New System.Drawing.Size(188, 22)
        Me.cmenuMoveUp.Text = "Move up unit"
        '
        'cmenuMoveDown
        '
        Me.cmenuMoveDown.Image = My.Resources.Resources.btnMoveDown
        Me.cmenuMoveDown.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmenuMoveDown.Name = "cmenuMoveDown"
        Me.cmenuMoveDown.Size = New System.Drawing.Size(188, 22)
        Me.cmenuMoveDown.Text = "Move down unit"
        '
        'ToolStripMenuItem30
        '
        Me.ToolStripMenuItem30.Name = "ToolStripMenuItem30"
        Me.ToolStripMenuItem30.Size = New System.Drawing.Size(185, 6)
        '
        'cmenuCopy
        '
        Me.cmenuCopy.Image = My.Resources.Resources.CopyHS
        Me.cmenuCopy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmenuCopy.Name = "cmenuCopy"
        Me.cmenuCopy.Size = New System.Drawing.Size(188, 22)
        Me.cmenuCopy.Text = "Copy unit"
        '
        'cmenuPaste
        '
        Me.cmenuPaste.Image = My.Resources.Resources.PasteHS
        Me.cmenuPaste.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmenuPaste.Name = "cmenuPaste"
        Me.cmenuPaste.Size = New System.Drawing.Size(188, 22)
        Me.cmenuPaste.Text = "Paste unit"
        '
        'cmenuDelete
        '
        Me.cmenuDelete.Image = My.Resources.Resources.delete
        Me.cmenuDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmenuDelete.Name = "cmenuDelete"
        Me.cmenuDelete.Size = New System.Drawing.Size(188, 22)
        Me.cmenuDelete.Text = "Delete unit"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(185, 6)
        '
        'cmenuRename
        '
        Me.cmenuRename.Image = My.Resources.Resources.Edit
        Me.cmenuRename.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmenuRename.Name = "cmenuRename"
        Me.cmenuRename.Size = New System.Drawing.Size(188, 22)
        Me.cmenuRename.Text = "Rename unit"
        '
        'cmenuEnable
        '
        Me.cmenuEnable.Image = My.Resources.Resources.btnUnitDisable
        Me.cmenuEnable.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmenuEnable.Name = "cmenuEnable"
        Me.cmenuEnable.Size = New System.Drawing.Size(188, 22)
        Me.cmenuEnable.Text = "Switch ON/OFF"
        '
        'ToolStripMenuItem31
        '
        Me.ToolStripMenuItem31.Name = "ToolStripMenuItem31"
        Me.ToolStripMenuItem31.Size = New System.Drawing.Size(185, 6)
        Me.ToolStripMenuItem31.Visible = False
        '
        'cmenuSetting
        '
        Me.cmenuSetting.Image = My.Resources.Resources.btnEdit
        Me.cmenuSetting.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmenuSetting.Name = "cmenuSetting"
        Me.cmenuSetting.Size = New System.Drawing.Size(188, 22)
        Me.cmenuSetting.Text = "Property"
        '
        'toolFlow2
        '
        Me.toolFlow2.AllowItemReorder = True
        Me.toolFlow2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnMultiSelect, Me.ToolStripSeparator3, Me.btnUnitUp, Me.btnUnitDown, Me.ToolStripSeparator5, Me.btnUnitCopy, Me.btnUnitPaste, Me.btnUnitDelete, Me.ToolStripSeparator6, Me.btnUnitRename, Me.btnUnitEnable, Me.ToolStripSeparator18, Me.btnUnitSetting})
        Me.toolFlow2.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.toolFlow2.Location = New System.Drawing.Point(0, 43)
        Me.toolFlow2.Name = "toolFlow2"
        Me.toolFlow2.Size = New System.Drawing.Size(307, 23)
        Me.toolFlow2.TabIndex = 4
        Me.toolFlow2.TabStop = True
        Me.toolFlow2.Text = "ToolStripEx1"
        '
        'btnMultiSelect
        '
        Me.btnMultiSelect.CheckOnClick = True
        Me.btnMultiSelect.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnMultiSelect.Image = My.Resources.Resources.Webcontrol_Multiview
        Me.btnMultiSelect.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnMultiSelect.Name = "btnMultiSelect"
        Me.btnMultiSelect.Size = New System.Drawing.Size(23, 20)
        Me.btnMultiSelect.Text = "Multi select"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 23)
        '
        'btnUnitUp
        '
        Me.btnUnitUp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnUnitUp.Image = My.Resources.Resources.btnMoveUp
        Me.btnUnitUp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnUnitUp.Name = "btnUnitUp"
        Me.btnUnitUp.Size = New System.Drawing.Size(23, 20)
        Me.btnUnitUp.Text = "Move up"
        '
        'btnUnitDown
        '
        Me.btnUnitDown.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnUnitDown.Image = My.Resources.Resources.btnMoveDown
        Me.btnUnitDown.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnUnitDown.Name = "btnUnitDown"
        Me.btnUnitDown.Size = New System.Drawing.Size(23, 20)
        Me.btnUnitDown.Text = "Move down"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 23)
        '
        'btnUnitCopy
        '
        Me.btnUnitCopy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnUnitCopy.Image = My.Resources.Resources.CopyHS
        Me.btnUnitCopy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnUnitCopy.Name = "btnUnitCopy"
        Me.btnUnitCopy.Size = New System.Drawing.Size(23, 20)
        Me.btnUnitCopy.Text = "Copy unit"
        '
        'btnUnitPaste
        '
        Me.btnUnitPaste.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnUnitPaste.Image = My.Resources.Resources.PasteHS
        Me.btnUnitPaste.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnUnitPaste.Name = "btnUnitPaste"
        Me.btnUnitPaste.Size = New System.Drawing.Size(23, 20)
        Me.btnUnitPaste.Text = "Paste unit"
        '
        'btnUnitDelete
        '
        Me.btnUnitDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnUnitDelete.Image = My.Resources.Resources.Cancel
        Me.btnUnitDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnUnitDelete.Name = "btnUnitDelete"
        Me.btnUnitDelete.Size = New System.Drawing.Size(23, 20)
        Me.btnUnitDelete.Text = "Delete unit"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 23)
        '
        'btnUnitRename
        '
        Me.btnUnitRename.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnUnitRename.Image = My.Resources.Resources.Edit
        Me.btnUnitRename.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnUnitRename.Name = "btnUnitRename"
        Me.btnUnitRename.Size = New System.Drawing.Size(23, 20)
        Me.btnUnitRename.Text = "Rename unit"
        '
        'btnUnitEnable
        '
        Me.btnUnitEnable.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnUnitEnable.Image = My.Resources.Resources.btnUnitDisable
        Me.btnUnitEnable.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnUnitEnable.Name = "btnUnitEnable"
        Me.btnUnitEnable.Size = New System.Drawing.Size(23, 20)
        Me.btnUnitEnable.Text = "Change unit enable"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(6, 23)
        Me.ToolStripSeparator18.Visible = False
        '
        'btnUnitSetting
        '
        Me.btnUnitSetting.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnUnitSetting.Image = My.Resources.Resources.btnEdit
        Me.btnUnitSetting.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnUnitSetting.Name = "btnUnitSetting"
        Me.btnUnitSetting.Size = New System.Drawing.Size(23, 20)
        Me.btnUnitSetting.Text = "Property"
        '
        'tbarFlowSize
        '
        Me.tbarFlowSize.AutoSize = False
        Me.tbarFlowSize.BackColor = System.Drawing.SystemColors.Control
        Me.tbarFlowSize.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tbarFlowSize.Location = New System.Drawing.Point(0, 605)
        Me.tbarFlowSize.Maximum = 45
        Me.tbarFlowSize.Minimum = 30
        Me.tbarFlowSize.Name = "tbarFlowSize"
        Me.tbarFlowSize.Size = New System.Drawing.Size(307, 26)
        Me.tbarFlowSize.TabIndex = 2
        Me.tbarFlowSize.TabStop = False
        Me.tbarFlowSize.TickStyle = System.Windows.Forms.TickStyle.None
        Me.tbarFlowSize.Value = 45
        '
        'toolFlow1
        '
        Me.toolFlow1.AllowItemReorder = True
        Me.toolFlow1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnAllMenu, Me.ToolStripSeparator4, Me.btnAddFolder, Me.btnAddFreeBlock, Me.ToolStripSeparator1, Me.btnUnitLoad, Me.btnUnitSave, Me.ToolStripSeparator2, Me.btnShowLink, Me.btnCleanup, Me.btnAreaSet, Me.btnUnitHideMode, Me.btnFlowDiagram, Me.btnSceneInfo})
        Me.toolFlow1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.toolFlow1.Location = New System.Drawing.Point(0, 20)
        Me.toolFlow1.Name = "toolFlow1"
        Me.toolFlow1.Size = New System.Drawing.Size(307, 23)
        Me.toolFlow1.TabIndex = 0
        Me.toolFlow1.TabStop = True
        Me.toolFlow1.Text = "ToolStrip2"
        '
        'btnAllMenu
        '
        Me.btnAllMenu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnAllMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tmenuAddFolder, Me.tmenuAddFreeBlock, Me.ToolStripMenuItem1, Me.tmenuSave, Me.tmenuLoad, Me.ToolStripMenuItem2, Me.tmenuShowLink, Me.tmenuCleanup, Me.tmenuAreaSet, Me.tmenuUnitHideMode, Me.tmenuSceneInfo, Me.tmenuMulti, Me.ToolStripMenuItem8, Me.tmenuMoveUp, Me.tmenuMoveDown, Me.ToolStripMenuItem3, Me.tmenuCopy, Me.tmenuPaste, Me.tmenuDelete, Me.ToolStripMenuItem26, Me.tmenuRename, Me.tmenuEnable, Me.ToolStripMenuItem27, Me.tmenuSetting})
        Me.btnAllMenu.Image = My.Resources.Resources.Control_MenuStrip
        Me.btnAllMenu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAllMenu.Name = "btnAllMenu"
        Me.btnAllMenu.Size = New System.Drawing.Size(32, 20)
        '
        'tmenuAddFolder
        '
        Me.tmenuAddFolder.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.tmenuAddFolder.Image = My.Resources.Resources.AddFolder
        Me.tmenuAddFolder.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.tmenuAddFolder.Name = "tmenuAddFolder"
        Me.tmenuAddFolder.Size = New System.Drawing.Size(200, 22)
        Me.tmenuAddFolder.Text = "Add folder"
        '
        'tmenuAddFreeBlock
        '
        Me.tmenuAddFreeBlock.Image = My.Resources.Resources.FreeBlock
        Me.tmenuAddFreeBlock.Name = "tmenuAddFreeBlock"
        Me.tmenuAddFreeBlock.Size = New System.Drawing.Size(200, 22)
        Me.tmenuAddFreeBlock.Text = "FreeBlock"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(197, 6)
        '
        'tmenuSave
        '
        Me.tmenuSave.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.tmenuSave.Image = My.Resources.Resources.saveHS
        Me.tmenuSave.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.tmenuSave.Name = "tmenuSave"
        Me.tmenuSave.Size = New System.Drawing.Size(200, 22)
        Me.tmenuSave.Text = "Save unit"
        '
        'tmenuLoad
        '
        Me.tmenuLoad.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.tmenuLoad.Image = My.Resources.Resources.openHS
        Me.tmenuLoad.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.tmenuLoad.Name = "tmenuLoad"
        Me.tmenuLoad.Size = New System.Drawing.Size(200, 22)
        Me.tmenuLoad.Text = "Load unit"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(197, 6)
        '
        'tmenuShowLink
        '
        Me.tmenuShowLink.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.tmenuShowLink.Image = CType(resources.GetObject("tmenuShowLink.Image"), System.Drawing.Image)
        Me.tmenuShowLink.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.tmenuShowLink.Name = "tmenuShowLink"
        Me.tmenuShowLink.Size = New System.Drawing.Size(200, 22)
        Me.tmenuShowLink.Text = "Variable allocationList"
        '
        'tmenuCleanup
        '
        Me.tmenuCleanup.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.tmenuCleanup.Image = CType(resources.GetObject("tmenuCleanup.Image"), System.Drawing.Image)
        Me.tmenuCleanup.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.tmenuCleanup.Name = "tmenuCleanup"
        Me.tmenuCleanup.Size = New System.Drawing.Size(200, 22)
        Me.tmenuCleanup.Text = "Cleanup"
        '
        'tmenuAreaSet
        '
        Me.tmenuAreaSet.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.tmenuAreaSet.Image = My.Resources.Resources.Figure
        Me.tmenuAreaSet.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.tmenuAreaSet.Name = "tmenuAreaSet"
        Me.tmenuAreaSet.Size = New System.Drawing.Size(200, 22)
        Me.tmenuAreaSet.Text = "Area set"
        '
        'tmenuUnitHideMode
        '
        Me.tmenuUnitHideMode.Image = My.Resources.Resources.Visible_16x
        Me.tmenuUnitHideMode.Name = "tmenuUnitHideMode"
        Me.tmenuUnitHideMode.Size = New System.Drawing.Size(200, 22)
        Me.tmenuUnitHideMode.Text = "Unit hide mode"
        '
        'tmenuSceneInfo
        '
        Me.tmenuSceneInfo.Image = My.Resources.Resources.Information
        Me.tmenuSceneInfo.Name = "tmenuSceneInfo"
        Me.tmenuSceneInfo.Size = New System.Drawing.Size(200, 22)
        Me.tmenuSceneInfo.Text = "scene info"
        '
        'tmenuMulti
        '
        Me.tmenuMulti.CheckOnClick = True
        Me.tmenuMulti.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.tmenuMulti.Image = My.Resources.Resources.Webcontrol_Multiview
        Me.tmenuMulti.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.tmenuMulti.Name = "tmenuMulti"
        Me.tmenuMulti.Size = New System.Drawing.Size(200, 22)
        Me.tmenuMulti.Text = "Multi select"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(197, 6)
        '
        'tmenuMoveUp
        '
        Me.tmenuMoveUp.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.tmenuMoveUp.Image = My.Resources.Resources.btnMoveUp
        Me.tmenuMoveUp.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.tmenuMoveUp.Name = "tmenuMoveUp"
        Me.tmenuMoveUp.Size = New System.Drawing.Size(200, 22)
        Me.tmenuMoveUp.Text = "Move up unit"
        '
        'tmenuMoveDown
        '
        Me.tmenuMoveDown.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.tmenuMoveDown.Image = My.Resources.Resources.btnMoveDown
        Me.tmenuMoveDown.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.tmenuMoveDown.Name = "tmenuMoveDown"
        Me.tmenuMoveDown.Size = New System.Drawing.Size(200, 22)
        Me.tmenuMoveDown.Text = "Move down unit"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(197, 6)
        '
        'tmenuCopy
        '
        Me.tmenuCopy.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.tmenuCopy.Image = My.Resources.Resources.CopyHS
        Me.tmenuCopy.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.tmenuCopy.Name = "tmenuCopy"
        Me.tmenuCopy.Size = New System.Drawing.Size(200, 22)
        Me.tmenuCopy.Text = "Copy unit"
        '
        'tmenuPaste
        '
        Me.tmenuPaste.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.tmenuPaste.Image = My.Resources.Resources.PasteHS
        Me.tmenuPaste.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.tmenuPaste.Name = "tmenuPaste"
        Me.tmenuPaste.Size = New System.Drawing.Size(200, 22)
        Me.tmenuPaste.Text = "Paste unit"
        '
        'tmenuDelete
        '
        Me.tmenuDelete.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.tmenuDelete.Image = My.Resources.Resources.delete
        Me.tmenuDelete.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.tmenuDelete.Name = "tmenuDelete"
        Me.tmenuDelete.Size = New System.Drawing.Size(200, 22)
        Me.tmenuDelete.Text = "Delete unit"
        '
        'ToolStripMenuItem26
        '
        Me.ToolStripMenuItem26.Name = "ToolStripMenuItem26"
        Me.ToolStripMenuItem26.Size = New System.Drawing.Size(197, 6)
        '
        'tmenuRename
        '
        Me.tmenuRename.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.tmenuRename.Image = My.Resources.Resources.Edit
        Me.tmenuRename.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.tmenuRename.Name = "tmenuRename"
        Me.tmenuRename.Size = New System.Drawing.Size(200, 22)
        Me.tmenuRename.Text = "Renema unit"
        '
        'tmenuEnable
        '
        Me.tmenuEnable.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.tmenuEnable.Image = My.Resources.Resources.btnUnitDisable
        Me.tmenuEnable.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.tmenuEnable.Name = "tmenuEnable"
        Me.tmenuEnable.Size = New System.Drawing.Size(200, 22)
        Me.tmenuEnable.Text = "Switch ON/OFF"
        '
        'ToolStripMenuItem27
        '
        Me.ToolStripMenuItem27.Name = "ToolStripMenuItem27"
        Me.ToolStripMenuItem27.Size = New System.Drawing.Size(197, 6)
        Me.ToolStripMenuItem27.Visible = False
        '
        'tmenuSetting
        '
        Me.tmenuSetting.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.tmenuSetting.Image = My.Resources.Resources.btnEdit
        Me.tmenuSetting.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.tmenuSetting.Name = "tmenuSetting"
        Me.tmenuSetting.Size = New System.Drawing.Size(200, 22)
        Me.tmenuSetting.Text = "Property"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 23)
        '
        'btnAddFolder
        '
        Me.btnAddFolder.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnAddFolder.Image = My.Resources.Resources.AddFolder
        Me.btnAddFolder.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAddFolder.Name = "btnAddFolder"
        Me.btnAddFolder.Size = New System.Drawing.Size(23, 20)
        Me.btnAddFolder.Text = "insert folder"
        '
        'btnAddFreeBlock
        '
        Me.btnAddFreeBlock.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnAddFreeBlock.Image = My.Resources.Resources.FreeBlock
        Me.btnAddFreeBlock.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAddFreeBlock.Name = "btnAddFreeBlock"
        Me.btnAddFreeBlock.Size = New System.Drawing.Size(23, 20)
        Me.btnAddFreeBlock.Text = "ToolStripButton1"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 23)
        '
        'btnUnitLoad
        '
        Me.btnUnitLoad.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnUnitLoad.Image = My.Resources.Resources.openHS
        Me.btnUnitLoad.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnUnitLoad.Name = "btnUnitLoad"
        Me.btnUnitLoad.Size = New System.Drawing.Size(23, 20)
        Me.btnUnitLoad.Text = "Load unit"
        '
        'btnUnitSave
        '
        Me.btnUnitSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnUnitSave.Image = My.Resources.Resources.saveHS
        Me.btnUnitSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnUnitSave.Name = "btnUnitSave"
        Me.btnUnitSave.Size = New System.Drawing.Size(23, 20)
        Me.btnUnitSave.Text = "Save unit"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 23)
        '
        'btnShowLink
        '
        Me.btnShowLink.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnShowLink.Image = CType(resources.GetObject("btnShowLink.Image"), System.Drawing.Image)
        Me.btnShowLink.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnShowLink.Name = "btnShowLink"
        Me.btnShowLink.Size = New System.Drawing.Size(23, 20)
        Me.btnShowLink.Text = "ToolStripButton1"
        '
        'btnCleanup
        '
        Me.btnCleanup.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCleanup.Image = CType(resources.GetObject("btnCleanup.Image"), System.Drawing.Image)
        Me.btnCleanup.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCleanup.Name = "btnCleanup"
        Me.btnCleanup.Size = New System.Drawing.Size(23, 20)
        Me.btnCleanup.Text = "ToolStripButton1"
        '
        'btnAreaSet
        '
        Me.btnAreaSet.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnAreaSet.Image = My.Resources.Resources.Figure
        Me.btnAreaSet.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAreaSet.Name = "btnAreaSet"
        Me.btnAreaSet.Size = New System.Drawing.Size(23, 20)
        Me.btnAreaSet.Text = "Set All Area"
        '
        'btnUnitHideMode
        '
        Me.btnUnitHideMode.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnUnitHideMode.Image = My.Resources.Resources.Visible_16x
        Me.btnUnitHideMode.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnUnitHideMode.Name = "btnUnitHideMode"
        Me.btnUnitHideMode.Size = New System.Drawing.Size(23, 20)
        Me.btnUnitHideMode.Text = "ToolStripButton1"
        '
        'btnFlowDiagram
        '
        Me.btnFlowDiagram.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnFlowDiagram.Image = My.Resources.Resources.ClassDiagram
        Me.btnFlowDiagram.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnFlowDiagram.Name = "btnFlowDiagram"
        Me.btnFlowDiagram.Size = New System.Drawing.Size(23, 20)
        Me.btnFlowDiagram.Text = "ToolStripButton1"
        '
        'btnSceneInfo
        '
        Me.btnSceneInfo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSceneInfo.Image = My.Resources.Resources.Information
        Me.btnSceneInfo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSceneInfo.Name = "btnSceneInfo"
        Me.btnSceneInfo.Size = New System.Drawing.Size(23, 20)
        Me.btnSceneInfo.Text = "ToolStripButton1"
        '
        'lblFlowTitle
        '
        Me.lblFlowTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(185, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.lblFlowTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblFlowTitle.Font = New System.Drawing.Font("Meiryo UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblFlowTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblFlowTitle.Name = "lblFlowTitle"
        Me.lblFlowTitle.Size = New System.Drawing.Size(307, 20)
        Me.lblFlowTitle.TabIndex = 3
        Me.lblFlowTitle.Text = "0.Scene"
        Me.lblFlowTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblFlowTitle.UseMnemonic = False
        '
        'toolUnitParam
        '
        Me.toolUnitParam.AllowItemReorder = True
        Me.toolUnitParam.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolUnitEditBase})
        Me.toolUnitParam.Location = New System.Drawing.Point(0, 20)
        Me.toolUnitParam.Name = "toolUnitParam"
        Me.toolUnitParam.Size = New System.Drawing.Size(655, 25)
        Me.toolUnitParam.TabIndex = 4
        Me.toolUnitParam.Text = "ToolStrip1"
        '
        'toolUnitEditBase
        '
        Me.toolUnitEditBase.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolUnitEdit, Me.toolUnitEditOld, Me.toolUnitAvailability})
        Me.toolUnitEditBase.Image = My.Resources.Resources.EditTableHS
        Me.toolUnitEditBase.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolUnitEditBase.Name = "toolUnitEditBase"
        Me.toolUnitEditBase.Size = New System.Drawing.Size(56, 22)
        Me.toolUnitEditBase.Text = "Edit"
        '
        'toolUnitEdit
        '
        Me.toolUnitEdit.Image = My.Resources.Resources.EditTableHS
        Me.toolUnitEdit.Name = "toolUnitEdit"
        Me.toolUnitEdit.Size = New System.Drawing.Size(189, 22)
        Me.toolUnitEdit.Text = "設定画面を開く"
        '
        'toolUnitEditOld
        '
        Me.toolUnitEditOld.Image = My.Resources.Resources.EditTableHS
        Me.toolUnitEditOld.Name = "toolUnitEditOld"
        Me.toolUnitEditOld.Size = New System.Drawing.Size(189, 22)
        Me.toolUnitEditOld.Text = "旧設定画面を開く"
        '
        'toolUnitAvailability
        '
        Me.toolUnitAvailability.Image = My.Resources.Resources.Unlock_16x
        Me.toolUnitAvailability.Name = "toolUnitAvailability"
        Me.toolUnitAvailability.Size = New System.Drawing.Size(189, 22)
        Me.toolUnitAvailability.Text = "パラメータ編集可否設定"
        '
        'lblUnitParam
        '
        Me.lblUnitParam.BackColor = System.Drawing.Color.FromArgb(CType(CType(185, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.lblUnitParam.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblUnitParam.Font = New System.Drawing.Font("Meiryo UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUnitParam.Location = New System.Drawing.Point(0, 0)
        Me.lblUnitParam.Name = "lblUnitParam"
        Me.lblUnitParam.Size = New System.Drawing.Size(655, 20)
        Me.lblUnitParam.TabIndex = 2
        Me.lblUnitParam.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblUnitParam.UseMnemonic = False
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.dgvSceneVar)
        Me.TabPage1.Controls.Add(Me.toolScVar)
        Me.TabPage1.Controls.Add(Me.lblScVarTitle)
        Me.TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(966, 631)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Scene variable"
        '
        'dgvSceneVar
        '
        Me.dgvSceneVar.AllowUserToAddRows = False
        Me.dgvSceneVar.AllowUserToDeleteRows = False
        Me.dgvSceneVar.AllowUserToResizeRows = False
        Me.dgvSceneVar.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colScNo, Me.colScName, Me.colScType, Me.colScNameSet, Me.colScElement, Me.colScArraydef, Me.colScInit, Me.colScInitSet, Me.colScValue, Me.colScValueSet, Me.colScComment, Me.colScCommentSet})
        Me.dgvSceneVar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvSceneVar.Location = New System.Drawing.Point(0, 45)
        Me.dgvSceneVar.MultiSelect = False
        Me.dgvSceneVar.Name = "dgvSceneVar"
        Me.dgvSceneVar.RowHeadersVisible = False
        Me.dgvSceneVar.RowTemplate.Height = 21
        Me.dgvSceneVar.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvSceneVar.Size = New System.Drawing.Size(966, 586)
        Me.dgvSceneVar.TabIndex = 9
        '
        'colScNo
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.LightGray
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.LightGray
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        Me.colScNo.DefaultCellStyle = DataGridViewCellStyle1
        Me.colScNo.FillWeight = 50.0!
        Me.colScNo.HeaderText = "No"
        Me.colScNo.Name = "colScNo"
        Me.colScNo.ReadOnly = True
        Me.colScNo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colScNo.Visible = False
        Me.colScNo.Width = 50
        '
        'colScName
        '
        Me.colScName.ContextMenuStrip = Me.cmenuSceneVar
        Me.colScName.FillWeight = 180.0!
        Me.colScName.HeaderText = "name"
        Me.colScName.MaxInputLength = 100
        Me.colScName.Name = "colScName"
        Me.colScName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colScName.Width = 180
        '
        'cmenuSceneVar
        '
        Me.cmenuSceneVar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmenuScOpen, Me.cmenuScSave, Me.ToolStripMenuItem19, Me.cmenuScAdd, Me.cmenuScCopy, Me.ToolStripMenuItem11, Me.cmenuScDelete, Me.ToolStripMenuItem14, Me.cmenuShowLink1, Me.ToolStripMenuItem23, Me.cmenuScFilter, Me.ToolStripMenuItem9, Me.cmenuScRefresh})
        Me.cmenuSceneVar.Name = "cmenuSceneVar"
        Me.cmenuSceneVar.Size = New System.Drawing.Size(120, 210)
        '
        'cmenuScOpen
        '
        Me.cmenuScOpen.Image = My.Resources.Resources.openHS
        Me.cmenuScOpen.Name = "cmenuScOpen"
        Me.cmenuScOpen.Size = New System.Drawing.Size(119, 22)
        Me.cmenuScOpen.Text = "Open"
        '
        'cmenuScSave
        '
        Me.cmenuScSave.Image = My.Resources.Resources.saveHS
        Me.cmenuScSave.Name = "cmenuScSave"
        Me.cmenuScSave.Size = New System.Drawing.Size(119, 22)
        Me.cmenuScSave.Text = "Save"
        '
        'ToolStripMenuItem19
        '
        Me.ToolStripMenuItem19.Name = "ToolStripMenuItem19"
        Me.ToolStripMenuItem19.Size = New System.Drawing.Size(116, 6)
        '
        'cmenuScAdd
        '
        Me.cmenuScAdd.Image = My.Resources.Resources.action_add_16xLG
        Me.cmenuScAdd.Name = "cmenuScAdd"
        Me.cmenuScAdd.Size = New System.Drawing.Size(119, 22)
        Me.cmenuScAdd.Text = "Add"
        '
        'cmenuScCopy
        '
        Me.cmenuScCopy.Image = My.Resources.Resources.CopyHS
        Me.cmenuScCopy.Name = "cmenuScCopy"
        Me.cmenuScCopy.Size = New System.Drawing.Size(119, 22)
        Me.cmenuScCopy.Text = "Copy"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(116, 6)
        '
        'cmenuScDelete
        '
        Me.cmenuScDelete.Image = My.Resources.Resources.delete
        Me.cmenuScDelete.Name = "cmenuScDelete"
        Me.cmenuScDelete.Size = New System.Drawing.Size(119, 22)
        Me.cmenuScDelete.Text = "Delete"
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem14.Size = New System.Drawing.Size(116, 6)
        '
        'cmenuShowLink1
        '
        Me.cmenuShowLink1.Image = My.Resources.Resources.AA_list
        Me.cmenuShowLink1.Name = "cmenuShowLink1"
        Me.cmenuShowLink1.Size = New System.Drawing.Size(119, 22)
        Me.cmenuShowLink1.Text = "Link"
        '
        'ToolStripMenuItem23
        '
        Me.ToolStripMenuItem23.Name = "ToolStripMenuItem23"
        Me.ToolStripMenuItem23.Size = New System.Drawing.Size(116, 6)
        '
        'cmenuScFilter
        '
        Me.cmenuScFilter.Image = My.Resources.Resources.Filter2HS
        Me.cmenuScFilter.Name = "cmenuScFilter"
        Me.cmenuScFilter.Size = New System.Drawing.Size(119, 22)
        Me.cmenuScFilter.Text = "Filter"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(116, 6)
        '
        'cmenuScRefresh
        '
        Me.cmenuScRefresh.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.cmenuScRefresh.Image = My.Resources.Resources.Refresh
        Me.cmenuScRefresh.Name = "cmenuScRefresh"
        Me.cmenuScRefresh.Size = New System.Drawing.Size(119, 22)
        Me.cmenuScRefresh.Text = "Refresh"
        '
        'colScType
        '
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.Color.Black
        Me.colScType.DefaultCellStyle = DataGridViewCellStyle15
        Me.colScType.FillWeight = 140.0!
        Me.colScType.HeaderText = "Type"
        Me.colScType.Name = "colScType"
        Me.colScType.ReadOnly = True
        Me.colScType.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colScType.Width = 140
        '
        'colScNameSet
        '
        DataGridViewCellStyle50.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle50.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle50.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle50.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle50.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.colScNameSet.DefaultCellStyle = DataGridViewCellStyle50
        Me.colScNameSet.FillWeight = 24.0!
        Me.colScNameSet.HeaderText = ""
        Me.colScNameSet.Name = "colScNameSet"
        Me.colScNameSet.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colScNameSet.Text = "..."
        Me.colScNameSet.UseColumnTextForButtonValue = True
        Me.colScNameSet.Width = 24
        '
        'colScElement
        '
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle45.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle45.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle45.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle45.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.colScElement.DefaultCellStyle = DataGridViewCellStyle45
        Me.colScElement.FillWeight = 60.0!
        Me.colScElement.HeaderText = "element"
        Me.colScElement.Name = "colScElement"
        Me.colScElement.ReadOnly = True
        Me.colScElement.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colScElement.Width = 60
        '
        'colScArraydef
        '
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle46.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle46.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle46.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle46.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.colScArraydef.DefaultCellStyle = DataGridViewCellStyle46
        Me.colScArraydef.FillWeight = 24.0!
        Me.colScArraydef.HeaderText = ""
        Me.colScArraydef.Name = "colScArraydef"
        Me.colScArraydef.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colScArraydef.Text = "..."
        Me.colScArraydef.UseColumnTextForButtonValue = True
        Me.colScArraydef.Width = 24
        '
        'colScInit
        '
        Me.colScInit.ContextMenuStrip = Me.cmenuSceneVar
        DataGridViewCellStyle47.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colScInit.DefaultCellStyle = DataGridViewCellStyle47
        Me.colScInit.FillWeight = 70.0!
        Me.colScInit.HeaderText = "init"
        Me.colScInit.MaxInputLength = 255
        Me.colScInit.Name = "colScInit"
        Me.colScInit.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colScInit.Width = 70
        '
        'colScInitSet
        '
        DataGridViewCellStyle48.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle48.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle48.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle48.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle48.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.colScInitSet.DefaultCellStyle = DataGridViewCellStyle48
        Me.colScInitSet.FillWeight = 24.0!
        Me.colScInitSet.HeaderText = ""
        Me.colScInitSet.Name = "colScInitSet"
        Me.colScInitSet.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colScInitSet.Text = "..."
        Me.colScInitSet.UseColumnTextForButtonValue = True
        Me.colScInitSet.Width = 24
        '
        'colScValue
        '
        Me.colScValue.ContextMenuStrip = Me.cmenuSceneVar
        DataGridViewCellStyle49.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colScValue.DefaultCellStyle = DataGridViewCellStyle49
        Me.colScValue.FillWeight = 70.0!
        Me.colScValue.HeaderText = "Value"
        Me.colScValue.MaxInputLength = 255
        Me.colScValue.Name = "colScValue"
        Me.colScValue.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colScValue.Width = 70
        '
        'colScValueSet
        '
        DataGridViewCellStyle62.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle62.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle62.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle62.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle62.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.colScValueSet.DefaultCellStyle = DataGridViewCellStyle62
        Me.colScValueSet.FillWeight = 24.0!
        Me.colScValueSet.HeaderText = ""
        Me.colScValueSet.Name = "colScValueSet"
        Me.colScValueSet.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colScValueSet.Text = "..."
        Me.colScValueSet.UseColumnTextForButtonValue = True
        Me.colScValueSet.Width = 24
        '
        'colScComment
        '
        Me.colScComment.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colScComment.ContextMenuStrip = Me.cmenuSceneVar
        Me.colScComment.FillWeight = 290.0!
        Me.colScComment.HeaderText = "Comment"
        Me.colScComment.MaxInputLength = 200
        Me.colScComment.Name = "colScComment"
        Me.colScComment.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colScCommentSet
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.colScCommentSet.DefaultCellStyle = DataGridViewCellStyle3
        Me.colScCommentSet.FillWeight = 24.0!
        Me.colScCommentSet.HeaderText = ""
        Me.colScCommentSet.Name = "colScCommentSet"
        Me.colScCommentSet.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colScCommentSet.Text = "..."
        Me.colScCommentSet.UseColumnTextForButtonValue = True
        Me.colScCommentSet.Width = 24
        '
        'toolScVar
        '
        Me.toolScVar.AllowItemReorder = True
        Me.toolScVar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnScOpen, Me.btnScSave, Me.ToolStripSeparator14, Me.btnScAdd, Me.btnScCopy, Me.btnScRemove, Me.ToolStripSeparator7, Me.btnShowLink2, Me.ToolStripSeparator15, Me.txtScFilter, Me.btnScFilter, Me.lblScAvailable, Me.ToolStripSeparator19, Me.btnScRefresh})
        Me.toolScVar.Location = New System.Drawing.Point(0, 20)
        Me.toolScVar.Name = "toolScVar"
        Me.toolScVar.Size = New System.Drawing.Size(966, 25)
        Me.toolScVar.TabIndex = 2
        Me.toolScVar.TabStop = True
        Me.toolScVar.Text = "ToolStrip1"
        '
        'btnScOpen
        '
        Me.btnScOpen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnScOpen.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.btnScOpen.Image = My.Resources.Resources.openHS
        Me.btnScOpen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnScOpen.Name = "btnScOpen"
        Me.btnScOpen.Size = New System.Drawing.Size(23, 22)
        Me.btnScOpen.Text = "ToolStripButton1"
        '
        'btnScSave
        '
        Me.btnScSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnScSave.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.btnScSave.Image = My.Resources.Resources.saveHS
        Me.btnScSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnScSave.Name = "btnScSave"
        Me.btnScSave.Size = New System.Drawing.Size(23, 22)
        Me.btnScSave.Text = "ToolStripButton2"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(6, 25)
        '
        'btnScAdd
        '
        Me.btnScAdd.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnScAdd.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.btnScAdd.Image = My.Resources.Resources.action_add_16xLG
        Me.btnScAdd.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnScAdd.Name = "btnScAdd"
        Me.btnScAdd.Size = New System.Drawing.Size(23, 22)
        Me.btnScAdd.Text = "ToolStripButton1"
        '
        'btnScCopy
        '
        Me.btnScCopy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnScCopy.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.btnScCopy.Image = My.Resources.Resources.CopyHS
        Me.btnScCopy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnScCopy.Name = "btnScCopy"
        Me.btnScCopy.Size = New System.Drawing.Size(23, 22)
        Me.btnScCopy.Text = "ToolStripButton2"
        '
        'btnScRemove
        '
        Me.btnScRemove.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnScRemove.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.btnScRemove.Image = My.Resources.Resources.Cancel
        Me.btnScRemove.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnScRemove.Name = "btnScRemove"
        Me.btnScRemove.Size = New System.Drawing.Size(23, 22)
        Me.btnScRemove.Text = "ToolStripButton3"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'btnShowLink2
        '
        Me.btnShowLink2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnShowLink2.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.btnShowLink2.Image = CType(resources.GetObject("btnShowLink2.Image"), System.Drawing.Image)
        Me.btnShowLink2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnShowLink2.Name = "btnShowLink2"
        Me.btnShowLink2.Size = New System.Drawing.Size(23, 22)
        Me.btnShowLink2.Text = "ToolStripButton1"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(6, 25)
        '
        'txtScFilter
        '
        Me.txtScFilter.BackColor = System.Drawing.Color.White
        Me.txtScFilter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtScFilter.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.txtScFilter.Name = "txtScFilter"
        Me.txtScFilter.ReadOnly = True
        Me.txtScFilter.Size = New System.Drawing.Size(120, 25)
        '
        'btnScFilter
        '
        Me.btnScFilter.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnScFilter.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.btnScFilter.Image = My.Resources.Resources.Filter2HS
        Me.btnScFilter.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnScFilter.Name = "btnScFilter"
        Me.btnScFilter.Size = New System.Drawing.Size(23, 22)
        Me.btnScFilter.Text = "ToolStripButton1"
        '
        'lblScAvailable
        '
        Me.lblScAvailable.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.lblScAvailable.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.lblScAvailable.Name = "lblScAvailable"
        Me.lblScAvailable.Size = New System.Drawing.Size(12, 22)
        Me.lblScAvailable.Text = "/"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(6, 25)
        '
        'btnScRefresh
        '
        Me.btnScRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnScRefresh.Image = My.Resources.Resources.Refresh
        Me.btnScRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnScRefresh.Name = "btnScRefresh"
        Me.btnScRefresh.Size = New System.Drawing.Size(23, 22)
        '
        'lblScVarTitle
        '
        Me.lblScVarTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(185, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.lblScVarTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblScVarTitle.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.lblScVarTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblScVarTitle.Name = "lblScVarTitle"
        Me.lblScVarTitle.Size = New System.Drawing.Size(966, 20)
        Me.lblScVarTitle.TabIndex = 5
        Me.lblScVarTitle.Text = "SceneVariable"
        Me.lblScVarTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblScVarTitle.UseMnemonic = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.dgvSystemVar)
        Me.TabPage2.Controls.Add(Me.toolSysVar)
        Me.TabPage2.Controls.Add(Me.lblSystemVarTitle)
        Me.TabPage2.Location = New System.Drawing.Point(4, 24)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(966, 631)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "System variable"
        '
        'dgvSystemVar
        '
        Me.dgvSystemVar.AllowUserToAddRows = False
        Me.dgvSystemVar.AllowUserToDeleteRows = False
        Me.dgvSystemVar.AllowUserToResizeRows = False
        Me.dgvSystemVar.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colSyNo, Me.colSyName, Me.colSyType, Me.colSyNameSet, Me.colSyElement, Me.colSyArrayDef, Me.colSyInit, Me.colSyInitSet, Me.colSyValue, Me.colSyValueSet, Me.colSyComment, Me.colSyCommentSet})
        Me.dgvSystemVar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvSystemVar.Location = New System.Drawing.Point(0, 45)
        Me.dgvSystemVar.MultiSelect = False
        Me.dgvSystemVar.Name = "dgvSystemVar"
        Me.dgvSystemVar.RowHeadersVisible = False
        Me.dgvSystemVar.RowTemplate.Height = 21
        Me.dgvSystemVar.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvSystemVar.Size = New System.Drawing.Size(966, 586)
        Me.dgvSystemVar.TabIndex = 8
        '
        'colSyNo
        '
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.LightGray
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.LightGray
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        Me.colSyNo.DefaultCellStyle = DataGridViewCellStyle4
        Me.colSyNo.FillWeight = 50.0!
        Me.colSyNo.HeaderText = "No"
        Me.colSyNo.Name = "colSyNo"
        Me.colSyNo.ReadOnly = True
        Me.colSyNo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colSyNo.Visible = False
        Me.colSyNo.Width = 50
        '
        'colSyName
        '
        Me.colSyName.ContextMenuStrip = Me.cmenuSystemVar
        Me.colSyName.FillWeight = 180.0!
        Me.colSyName.HeaderText = "name"
        Me.colSyName.MaxInputLength = 100
        Me.colSyName.Name = "colSyName"
        Me.colSyName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colSyName.Width = 180
        '
        'cmenuSystemVar
        '
        Me.cmenuSystemVar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmenuSysOpen, Me.cmenuSysOpen2, Me.cmenuSysSave, Me.cmenuSysLoadBase, Me.ToolStripMenuItem21, Me.cmenuSysAdd, Me.cmenuSysCopy, Me.ToolStripSeparator13, Me.cmenuSysDelete, Me.ToolStripMenuItem15, Me.cmenuShowLink2, Me.ToolStripMenuItem25, Me.cmenuSysFilter, Me.ToolStripMenuItem10, Me.cmenuSysRefresh})
        Me.cmenuSystemVar.Name = "cmenuSceneVar"
        Me.cmenuSystemVar.Size = New System.Drawing.Size(125, 254)
        '
        'cmenuSysOpen
        '
        Me.cmenuSysOpen.Image = My.Resources.Resources.openHS
        Me.cmenuSysOpen.Name = "cmenuSysOpen"
        Me.cmenuSysOpen.Size = New System.Drawing.Size(124, 22)
        Me.cmenuSysOpen.Text = "Open"
        '
        'cmenuSysOpen2
        '
        Me.cmenuSysOpen2.Image = My.Resources.Resources.openHS
        Me.cmenuSysOpen2.Name = "cmenuSysOpen2"
        Me.cmenuSysOpen2.Size = New System.Drawing.Size(124, 22)
        Me.cmenuSysOpen2.Text = "Open"
        '
        'cmenuSysSave
        '
        Me.cmenuSysSave.Image = My.Resources.Resources.saveHS
        Me.cmenuSysSave.Name = "cmenuSysSave"
        Me.cmenuSysSave.Size = New System.Drawing.Size(124, 22)
        Me.cmenuSysSave.Text = "Save"
        '
        'cmenuSysLoadBase
        '
        Me.cmenuSysLoadBase.Image = My.Resources.Resources.Base
        Me.cmenuSysLoadBase.Name = "cmenuSysLoadBase"
        Me.cmenuSysLoadBase.Size = New System.Drawing.Size(124, 22)
        Me.cmenuSysLoadBase.Text = "LoadBase"
        '
        'ToolStripMenuItem21
        '
        Me.ToolStripMenuItem21.Name = "ToolStripMenuItem21"
        Me.ToolStripMenuItem21.Size = New System.Drawing.Size(121, 6)
        '
        'cmenuSysAdd
        '
        Me.cmenuSysAdd.Image = My.Resources.Resources.action_add_16xLG
        Me.cmenuSysAdd.Name = "cmenuSysAdd"
        Me.cmenuSysAdd.Size = New System.Drawing.Size(124, 22)
        Me.cmenuSysAdd.Text = "Add"
        '
        'cmenuSysCopy
        '
        Me.cmenuSysCopy.Image = My.Resources.Resources.CopyHS
        Me.cmenuSysCopy.Name = "cmenuSysCopy"
        Me.cmenuSysCopy.Size = New System.Drawing.Size(124, 22)
        Me.cmenuSysCopy.Text = "Copy"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(121, 6)
        '
        'cmenuSysDelete
        '
        Me.cmenuSysDelete.Image = My.Resources.Resources.delete
        Me.cmenuSysDelete.Name = "cmenuSysDelete"
        Me.cmenuSysDelete.Size = New System.Drawing.Size(124, 22)
        Me.cmenuSysDelete.Text = "Delete"
        '
        'ToolStripMenuItem15
        '
        Me.ToolStripMenuItem15.Name = "ToolStripMenuItem15"
        Me.ToolStripMenuItem15.Size = New System.Drawing.Size(121, 6)
        '
        'cmenuShowLink2
        '
        Me.cmenuShowLink2.Image = My.Resources.Resources.AA_list
        Me.cmenuShowLink2.Name = "cmenuShowLink2"
        Me.cmenuShowLink2.Size = New System.Drawing.Size(124, 22)
        Me.cmenuShowLink2.Text = "Link"
        '
        'ToolStripMenuItem25
        '
        Me.ToolStripMenuItem25.Name = "ToolStripMenuItem25"
        Me.ToolStripMenuItem25.Size = New System.Drawing.Size(121, 6)
        '
        'cmenuSysFilter
        '
        Me.cmenuSysFilter.Image = My.Resources.Resources.Filter2HS
        Me.cmenuSysFilter.Name = "cmenuSysFilter"
        Me.cmenuSysFilter.Size = New System.Drawing.Size(124, 22)
        Me.cmenuSysFilter.Text = "Filter"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(121, 6)
        '
        'cmenuSysRefresh
        '
        Me.cmenuSysRefresh.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.cmenuSysRefresh.Image = My.Resources.Resources.Refresh
        Me.cmenuSysRefresh.Name = "cmenuSysRefresh"
        Me.cmenuSysRefresh.Size = New System.Drawing.Size(124, 22)
        Me.cmenuSysRefresh.Text = "Refresh"
        '
        'colSyType
        '
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
        Me.colSyType.DefaultCellStyle = DataGridViewCellStyle5
        Me.colSyType.FillWeight = 140.0!
        Me.colSyType.HeaderText = "Type"
        Me.colSyType.Name = "colSyType"
        Me.colSyType.ReadOnly = True
        Me.colSyType.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colSyType.Width = 140
        '
        'colSyNameSet
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.colSyNameSet.DefaultCellStyle = DataGridViewCellStyle6
        Me.colSyNameSet.FillWeight = 24.0!
        Me.colSyNameSet.HeaderText = ""
        Me.colSyNameSet.Name = "colSyNameSet"
        Me.colSyNameSet.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colSyNameSet.Text = "..."
        Me.colSyNameSet.UseColumnTextForButtonValue = True
        Me.colSyNameSet.Width = 24
        '
        'colSyElement
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.colSyElement.DefaultCellStyle = DataGridViewCellStyle7
        Me.colSyElement.FillWeight = 60.0!
        Me.colSyElement.HeaderText = "Element"
        Me.colSyElement.Name = "colSyElement"
        Me.colSyElement.ReadOnly = True
        Me.colSyElement.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colSyElement.Width = 60
        '
        'colSyArrayDef
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.colSyArrayDef.DefaultCellStyle = DataGridViewCellStyle8
        Me.colSyArrayDef.FillWeight = 24.0!
        Me.colSyArrayDef.HeaderText = ""
        Me.colSyArrayDef.Name = "colSyArrayDef"
        Me.colSyArrayDef.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colSyArrayDef.Text = "..."
        Me.colSyArrayDef.UseColumnTextForButtonValue = True
        Me.colSyArrayDef.Width = 24
        '
        'colSyInit
        '
        Me.colSyInit.ContextMenuStrip = Me.cmenuSystemVar
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colSyInit.DefaultCellStyle = DataGridViewCellStyle9
        Me.colSyInit.FillWeight = 70.0!
        Me.colSyInit.HeaderText = "Init"
        Me.colSyInit.MaxInputLength = 255
        Me.colSyInit.Name = "colSyInit"
        Me.colSyInit.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colSyInit.Width = 70
        '
        'colSyInitSet
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.colSyInitSet.DefaultCellStyle = DataGridViewCellStyle10
        Me.colSyInitSet.FillWeight = 24.0!
        Me.colSyInitSet.HeaderText = ""
        Me.colSyInitSet.Name = "colSyInitSet"
        Me.colSyInitSet.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colSyInitSet.Text = "..."
        Me.colSyInitSet.UseColumnTextForButtonValue = True
        Me.colSyInitSet.Width = 24
        '
        'colSyValue
        '
        Me.colSyValue.ContextMenuStrip = Me.cmenuSystemVar
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colSyValue.DefaultCellStyle = DataGridViewCellStyle11
        Me.colSyValue.FillWeight = 70.0!
        Me.colSyValue.HeaderText = "Value"
        Me.colSyValue.MaxInputLength = 255
        Me.colSyValue.Name = "colSyValue"
        Me.colSyValue.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colSyValue.Width = 70
        '
        'colSyValueSet
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.colSyValueSet.DefaultCellStyle = DataGridViewCellStyle12
        Me.colSyValueSet.FillWeight = 24.0!
        Me.colSyValueSet.HeaderText = ""
        Me.colSyValueSet.Name = "colSyValueSet"
        Me.colSyValueSet.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colSyValueSet.Text = "..."
        Me.colSyValueSet.UseColumnTextForButtonValue = True
        Me.colSyValueSet.Width = 24
        '
        'colSyComment
        '
        Me.colSyComment.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colSyComment.ContextMenuStrip = Me.cmenuSystemVar
        Me.colSyComment.FillWeight = 290.0!
        Me.colSyComment.HeaderText = "Comment"
        Me.colSyComment.MaxInputLength = 200
        Me.colSyComment.Name = "colSyComment"
        Me.colSyComment.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colSyCommentSet
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.colSyCommentSet.DefaultCellStyle = DataGridViewCellStyle13
        Me.colSyCommentSet.FillWeight = 24.0!
        Me.colSyCommentSet.HeaderText = ""
        Me.colSyCommentSet.Name = "colSyCommentSet"
        Me.colSyCommentSet.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colSyCommentSet.Text = "..."
        Me.colSyCommentSet.UseColumnTextForButtonValue = True
        Me.colSyCommentSet.Width = 24
        '
        'toolSysVar
        '
        Me.toolSysVar.AllowItemReorder = True
        Me.toolSysVar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnSysOpen, Me.btnSysSave, Me.btnSysLoadBase, Me.ToolStripSeparator17, Me.btnSysAdd, Me.btnSysCopy, Me.btnSysRemove, Me.ToolStripSeparator8, Me.btnShowLink3, Me.ToolStripSeparator16, Me.txtSysFilter, Me.btnSysFilter, Me.lblSyAvailable, Me.ToolStripSeparator20, Me.btnSysRefresh, Me.btnSysOpen2})
        Me.toolSysVar.Location = New System.Drawing.Point(0, 20)
        Me.toolSysVar.Name = "toolSysVar"
        Me.toolSysVar.Size = New System.Drawing.Size(966, 25)
        Me.toolSysVar.TabIndex = 6
        Me.toolSysVar.TabStop = True
        Me.toolSysVar.Text = "ToolStrip1"
        '
        'btnSysOpen
        '
        Me.btnSysOpen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSysOpen.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.btnSysOpen.Image = My.Resources.Resources.openHS
        Me.btnSysOpen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSysOpen.Name = "btnSysOpen"
        Me.btnSysOpen.Size = New System.Drawing.Size(23, 22)
        Me.btnSysOpen.Text = "ToolStripButton1"
        '
        'btnSysSave
        '
        Me.btnSysSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSysSave.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.btnSysSave.Image = My.Resources.Resources.saveHS
        Me.btnSysSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSysSave.Name = "btnSysSave"
        Me.btnSysSave.Size = New System.Drawing.Size(23, 22)
        Me.btnSysSave.Text = "ToolStripButton2"
        '
        'btnSysLoadBase
        '
        Me.btnSysLoadBase.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSysLoadBase.Image = My.Resources.Resources.Base
        Me.btnSysLoadBase.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSysLoadBase.Name = "btnSysLoadBase"
        Me.btnSysLoadBase.Size = New System.Drawing.Size(23, 22)
        Me.btnSysLoadBase.Text = "ToolStripButton1"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(6, 25)
        '
        'btnSysAdd
        '
        Me.btnSysAdd.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSysAdd.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.btnSysAdd.Image = My.Resources.Resources.action_add_16xLG
        Me.btnSysAdd.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSysAdd.Name = "btnSysAdd"
        Me.btnSysAdd.Size = New System.Drawing.Size(23, 22)
        Me.btnSysAdd.Text = "ToolStripButton1"
        '
        'btnSysCopy
        '
        Me.btnSysCopy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSysCopy.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.btnSysCopy.Image = My.Resources.Resources.CopyHS
        Me.btnSysCopy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSysCopy.Name = "btnSysCopy"
        Me.btnSysCopy.Size = New System.Drawing.Size(23, 22)
        Me.btnSysCopy.Text = "ToolStripButton2"
        '
        'btnSysRemove
        '
        Me.btnSysRemove.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSysRemove.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.btnSysRemove.Image = My.Resources.Resources.Cancel
        Me.btnSysRemove.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSysRemove.Name = "btnSysRemove"
        Me.btnSysRemove.Size = New System.Drawing.Size(23, 22)
        Me.btnSysRemove.Text = "ToolStripButton3"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 25)
        '
        'btnShowLink3
        '
        Me.btnShowLink3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnShowLink3.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.btnShowLink3.Image = CType(resources.GetObject("btnShowLink3.Image"), System.Drawing.Image)
        Me.btnShowLink3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnShowLink3.Name = "btnShowLink3"
        Me.btnShowLink3.Size = New System.Drawing.Size(23, 22)
        Me.btnShowLink3.Text = "ToolStripButton1"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(6, 25)
        '
        'txtSysFilter
        '
        Me.txtSysFilter.BackColor = System.Drawing.Color.White
        Me.txtSysFilter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSysFilter.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.txtSysFilter.Name = "txtSysFilter"
        Me.txtSysFilter.ReadOnly = True
        Me.txtSysFilter.Size = New System.Drawing.Size(120, 25)
        '
        'btnSysFilter
        '
        Me.btnSysFilter.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSysFilter.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.btnSysFilter.Image = My.Resources.Resources.Filter2HS
        Me.btnSysFilter.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSysFilter.Name = "btnSysFilter"
        Me.btnSysFilter.Size = New System.Drawing.Size(23, 22)
        Me.btnSysFilter.Text = "ToolStripButton1"
        '
        'lblSyAvailable
        '
        Me.lblSyAvailable.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.lblSyAvailable.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.lblSyAvailable.Name = "lblSyAvailable"
        Me.lblSyAvailable.Size = New System.Drawing.Size(12, 22)
        Me.lblSyAvailable.Text = "/"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(6, 25)
        '
        'btnSysRefresh
        '
        Me.btnSysRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSysRefresh.Image = My.Resources.Resources.Refresh
        Me.btnSysRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSysRefresh.Name = "btnSysRefresh"
        Me.btnSysRefresh.Size = New System.Drawing.Size(23, 22)
        '
        'btnSysOpen2
        '
        Me.btnSysOpen2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSysOpen2.Image = My.Resources.Resources.openHS
        Me.btnSysOpen2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSysOpen2.Name = "btnSysOpen2"
        Me.btnSysOpen2.Size = New System.Drawing.Size(23, 22)
        Me.btnSysOpen2.Text = "ToolStripButton1"
        '
        'lblSystemVarTitle
        '
        Me.lblSystemVarTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(185, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.lblSystemVarTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSystemVarTitle.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.lblSystemVarTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblSystemVarTitle.Name = "lblSystemVarTitle"
        Me.lblSystemVarTitle.Size = New System.Drawing.Size(966, 20)
        Me.lblSystemVarTitle.TabIndex = 7
        Me.lblSystemVarTitle.Text = "SystemVariable"
        Me.lblSystemVarTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblSystemVarTitle.UseMnemonic = False
        '
        'imgTabIcon
        '
        Me.imgTabIcon.ImageStream = CType(resources.GetObject("imgTabIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgTabIcon.TransparentColor = System.Drawing.Color.Transparent
        Me.imgTabIcon.Images.SetKeyName(0, "AddItem.ico")
        Me.imgTabIcon.Images.SetKeyName(1, "btnSwitch.png")
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuFile, Me.menuEdit, Me.menuDisplay, Me.menuFlow, Me.menuSceneVariable, Me.menuSystemVariable, Me.menuBaseData})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1018, 24)
        Me.MenuStrip1.TabIndex = 2
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'menuFile
        '
        Me.menuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuSaveData, Me.menuSaveTemplate, Me.menuSaveBaseSysVar, Me.menuSceneGroupReload, Me.menuBaseSystemVarReload, Me.ToolStripMenuItem34, Me.menuClose})
        Me.menuFile.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.menuFile.Name = "menuFile"
        Me.menuFile.Size = New System.Drawing.Size(52, 20)
        Me.menuFile.Text = "menu"
        '
        'menuSaveData
        '
        Me.menuSaveData.Name = "menuSaveData"
        Me.menuSaveData.Size = New System.Drawing.Size(212, 22)
        Me.menuSaveData.Text = "Save controller settings"
        '
        'menuSaveTemplate
        '
        Me.menuSaveTemplate.Name = "menuSaveTemplate"
        Me.menuSaveTemplate.Size = New System.Drawing.Size(212, 22)
        Me.menuSaveTemplate.Text = "Save"
        '
        'menuSaveBaseSysVar
        '
        Me.menuSaveBaseSysVar.Name = "menuSaveBaseSysVar"
        Me.menuSaveBaseSysVar.Size = New System.Drawing.Size(212, 22)
        Me.menuSaveBaseSysVar.Text = "SaveVar"
        '
        'menuSceneGroupReload
        '
        Me.menuSceneGroupReload.Name = "menuSceneGroupReload"
        Me.menuSceneGroupReload.Size = New System.Drawing.Size(212, 22)
        Me.menuSceneGroupReload.Text = "Reload"
        '
        'menuBaseSystemVarReload
        '
        Me.menuBaseSystemVarReload.Name = "menuBaseSystemVarReload"
        Me.menuBaseSystemVarReload.Size = New System.Drawing.Size(212, 22)
        Me.menuBaseSystemVarReload.Text = "ReloadVar"
        '
        'ToolStripMenuItem34
        '
        Me.ToolStripMenuItem34.Name = "ToolStripMenuItem34"
        Me.ToolStripMenuItem34.Size = New System.Drawing.Size(209, 6)
        '
        'menuClose
        '
        Me.menuClose.Name = "menuClose"
        Me.menuClose.Size = New System.Drawing.Size(212, 22)
        Me.menuClose.Text = "Close"
        '
        'menuEdit
        '
        Me.menuEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuSceneMaintenance, Me.menuRegisterImage})
        Me.menuEdit.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.menuEdit.Name = "menuEdit"
        Me.menuEdit.Size = New System.Drawing.Size(41, 20)
        Me.menuEdit.Text = "Edit"
        '
        'menuSceneMaintenance
        '
        Me.menuSceneMaintenance.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.menuSceneMaintenance.Name = "menuSceneMaintenance"
        Me.menuSceneMaintenance.Size = New System.Drawing.Size(182, 22)
        Me.menuSceneMaintenance.Text = "SceneMaintenance"
        Me.menuSceneMaintenance.Visible = False
        '
        'menuRegisterImage
        '
        Me.menuRegisterImage.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.menuRegisterImage.Image = My.Resources.Resources.regImage
        Me.menuRegisterImage.Name = "menuRegisterImage"
        Me.menuRegisterImage.Size = New System.Drawing.Size(182, 22)
        Me.menuRegisterImage.Text = "RegisterImage"
        '
        'menuDisplay
        '
        Me.menuDisplay.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuLargeIcon, Me.menuToolStyle})
        Me.menuDisplay.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.menuDisplay.Name = "menuDisplay"
        Me.menuDisplay.Size = New System.Drawing.Size(61, 20)
        Me.menuDisplay.Text = "Display"
        '
        'menuLargeIcon
        '
        Me.menuLargeIcon.CheckOnClick = True
        Me.menuLargeIcon.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.menuLargeIcon.Name = "menuLargeIcon"
        Me.menuLargeIcon.Size = New System.Drawing.Size(132, 22)
        Me.menuLargeIcon.Text = "LargeIcon"
        '
        'menuToolStyle
        '
        Me.menuToolStyle.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuStyleFlow1, Me.menuStyleFlow2})
        Me.menuToolStyle.Name = "menuToolStyle"
        Me.menuToolStyle.Size = New System.Drawing.Size(132, 22)
        Me.menuToolStyle.Text = "ToolStyle"
        Me.menuToolStyle.Visible = False
        '
        'menuStyleFlow1
        '
        Me.menuStyleFlow1.Name = "menuStyleFlow1"
        Me.menuStyleFlow1.Size = New System.Drawing.Size(144, 22)
        Me.menuStyleFlow1.Text = "ImageText"
        '
        'menuStyleFlow2
        '
        Me.menuStyleFlow2.Name = "menuStyleFlow2"
        Me.menuStyleFlow2.Size = New System.Drawing.Size(144, 22)
        Me.menuStyleFlow2.Text = "ImageText2"
        '
        'menuFlow
        '
        Me.menuFlow.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuAddFolder, Me.menuAddFreeBlock, Me.ToolStripSeparator9, Me.menuLoad, Me.menuSave, Me.ToolStripSeparator10, Me.menuShowLink, Me.menuCleanup, Me.menuAreaSet, Me.menuUnitHideMode, Me.menuSceneInfo, Me.menuMulti, Me.ToolStripMenuItem28, Me.menuMoveUp, Me.menuMoveDown, Me.ToolStripMenuItem29, Me.menuCopy, Me.menuPaste, Me.menuDelete, Me.ToolStripSeparator11, Me.menuRename, Me.menuEnable, Me.ToolStripSeparator12, Me.menuSetting})
        Me.menuFlow.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.menuFlow.Name = "menuFlow"
        Me.menuFlow.Size = New System.Drawing.Size(46, 20)
        Me.menuFlow.Text = "Flow"
        '
        'menuAddFolder
        '
        Me.menuAddFolder.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.menuAddFolder.Image = My.Resources.Resources.AddFolder
        Me.menuAddFolder.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menuAddFolder.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.menuAddFolder.Name = "menuAddFolder"
        Me.menuAddFolder.Size = New System.Drawing.Size(200, 22)
        Me.menuAddFolder.Text = "Add folder"
        '
        'menuAddFreeBlock
        '
        Me.menuAddFreeBlock.Image = My.Resources.Resources.FreeBlock
        Me.menuAddFreeBlock.Name = "menuAddFreeBlock"
        Me.menuAddFreeBlock.Size = New System.Drawing.Size(200, 22)
        Me.menuAddFreeBlock.Text = "FreeBlock"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(197, 6)
        '
        'menuLoad
        '
        Me.menuLoad.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.menuLoad.Image = My.Resources.Resources.openHS
        Me.menuLoad.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menuLoad.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.menuLoad.Name = "menuLoad"
        Me.menuLoad.Size = New System.Drawing.Size(200, 22)
        Me.menuLoad.Text = "Load unit"
        '
        'menuSave
        '
        Me.menuSave.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.menuSave.Image = My.Resources.Resources.saveHS
        Me.menuSave.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menuSave.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.menuSave.Name = "menuSave"
        Me.menuSave.Size = New System.Drawing.Size(200, 22)
        Me.menuSave.Text = "Save unit"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(197, 6)
        '
        'menuShowLink
        '
        Me.menuShowLink.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.menuShowLink.Image = CType(resources.GetObject("menuShowLink.Image"), System.Drawing.Image)
        Me.menuShowLink.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menuShowLink.Name = "menuShowLink"
        Me.menuShowLink.Size = New System.Drawing.Size(200, 22)
        Me.menuShowLink.Text = "Variable allocationList"
        '
        'menuCleanup
        '
        Me.menuCleanup.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.menuCleanup.Image = CType(resources.GetObject("menuCleanup.Image"), System.Drawing.Image)
        Me.menuCleanup.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.menuCleanup.Name = "menuCleanup"
        Me.menuCleanup.Size = New System.Drawing.Size(200, 22)
        Me.menuCleanup.Text = "Cleanup"
        '
        'menuAreaSet
        '
        Me.menuAreaSet.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.menuAreaSet.Image = My.Resources.Resources.Figure
        Me.menuAreaSet.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.menuAreaSet.Name = "menuAreaSet"
        Me.menuAreaSet.Size = New System.Drawing.Size(200, 22)
        Me.menuAreaSet.Text = "Area set"
        '
        'menuUnitHideMode
        '
        Me.menuUnitHideMode.Image = My.Resources.Resources.Visible_16x
        Me.menuUnitHideMode.Name = "menuUnitHideMode"
        Me.menuUnitHideMode.Size = New System.Drawing.Size(200, 22)
        Me.menuUnitHideMode.Text = "Unit hide mode"
        '
        'menuSceneInfo
        '
        Me.menuSceneInfo.Image = My.Resources.Resources.Information
        Me.menuSceneInfo.Name = "menuSceneInfo"
        Me.menuSceneInfo.Size = New System.Drawing.Size(200, 22)
        Me.menuSceneInfo.Text = "scene info"
        '
        'menuMulti
        '
        Me.menuMulti.CheckOnClick = True
        Me.menuMulti.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.menuMulti.Image = My.Resources.Resources.Webcontrol_Multiview
        Me.menuMulti.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menuMulti.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.menuMulti.Name = "menuMulti"
        Me.menuMulti.Size = New System.Drawing.Size(200, 22)
        Me.menuMulti.Text = "Multi select"
        '
        'ToolStripMenuItem28
        '
        Me.ToolStripMenuItem28.Name = "ToolStripMenuItem28"
        Me.ToolStripMenuItem28.Size = New System.Drawing.Size(197, 6)
        '
        'menuMoveUp
        '
        Me.menuMoveUp.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.menuMoveUp.Image = My.Resources.Resources.btnMoveUp
        Me.menuMoveUp.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menuMoveUp.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.menuMoveUp.Name = "menuMoveUp"
        Me.menuMoveUp.Size = New System.Drawing.Size(200, 22)
        Me.menuMoveUp.Text = "Move up unit"
        '
        'menuMoveDown
        '
        Me.menuMoveDown.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.menuMoveDown.Image = My.Resources.Resources.btnMoveDown
        Me.menuMoveDown.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menuMoveDown.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.menuMoveDown.Name = "menuMoveDown"
        Me.menuMoveDown.Size = New System.Drawing.Size(200, 22)
        Me.menuMoveDown.Text = "Move down unit"
        '
        'ToolStripMenuItem29
        '
        Me.ToolStripMenuItem29.Name = "ToolStripMenuItem29"
        Me.ToolStripMenuItem29.Size = New System.Drawing.Size(197, 6)
        '
        'menuCopy
        '
        Me.menuCopy.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.menuCopy.Image = My.Resources.Resources.CopyHS
        Me.menuCopy.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.menuCopy.Name = "menuCopy"
        Me.menuCopy.Size = New System.Drawing.Size(200, 22)
        Me.menuCopy.Text = "Copy unit"
        '
        'menuPaste
        '
        Me.menuPaste.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.menuPaste.Image = My.Resources.Resources.PasteHS
        Me.menuPaste.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.menuPaste.Name = "menuPaste"
        Me.menuPaste.Size = New System.Drawing.Size(200, 22)
        Me.menuPaste.Text = "Paste unit"
        '
        'menuDelete
        '
        Me.menuDelete.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.menuDelete.Image = My.Resources.Resources.delete
        Me.menuDelete.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.menuDelete.Name = "menuDelete"
        Me.menuDelete.Size = New System.Drawing.Size(200, 22)
        Me.menuDelete.Text = "Delete unit"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(197, 6)
        '
        'menuRename
        '
        Me.menuRename.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.menuRename.Image = My.Resources.Resources.Edit
        Me.menuRename.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menuRename.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.menuRename.Name = "menuRename"
        Me.menuRename.Size = New System.Drawing.Size(200, 22)
        Me.menuRename.Text = "Renema unit"
        '
        'menuEnable
        '
        Me.menuEnable.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.menuEnable.Image = My.Resources.Resources.btnUnitDisable
        Me.menuEnable.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menuEnable.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.menuEnable.Name = "menuEnable"
        Me.menuEnable.Size = New System.Drawing.Size(200, 22)
        Me.menuEnable.Text = "Switch ON/OFF"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(197, 6)
        Me.ToolStripSeparator12.Visible = False
        '
        'menuSetting
        '
        Me.menuSetting.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.menuSetting.Image = My.Resources.Resources.btnEdit
        Me.menuSetting.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menuSetting.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.menuSetting.Name = "menuSetting"
        Me.menuSetting.Size = New System.Drawing.Size(200, 22)
        Me.menuSetting.Text = "Property"
        '
        'menuSceneVariable
        '
        Me.menuSceneVariable.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuScOpen, Me.menuScSave, Me.ToolStripMenuItem18, Me.menuScAdd, Me.menuScCopy, Me.ToolStripMenuItem12, Me.menuScDelete, Me.ToolStripMenuItem13, Me.menuShowLink1, Me.ToolStripMenuItem22, Me.menuScFilter, Me.ToolStripMenuItem32, Me.menuScRefresh})
        Me.menuSceneVariable.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.menuSceneVariable.Name = "menuSceneVariable"
        Me.menuSceneVariable.Size = New System.Drawing.Size(104, 20)
        Me.menuSceneVariable.Text = "Scene variable"
        '
        'menuScOpen
        '
        Me.menuScOpen.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.menuScOpen.Image = My.Resources.Resources.openHS
        Me.menuScOpen.Name = "menuScOpen"
        Me.menuScOpen.Size = New System.Drawing.Size(118, 22)
        Me.menuScOpen.Text = "Open"
        '
        'menuScSave
        '
        Me.menuScSave.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.menuScSave.Image = My.Resources.Resources.saveHS
        Me.menuScSave.Name = "menuScSave"
        Me.menuScSave.Size = New System.Drawing.Size(118, 22)
        Me.menuScSave.Text = "Save"
        '
        'ToolStripMenuItem18
        '
        Me.ToolStripMenuItem18.Name = "ToolStripMenuItem18"
        Me.ToolStripMenuItem18.Size = New System.Drawing.Size(115, 6)
        '
        'menuScAdd
        '
        Me.menuScAdd.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.menuScAdd.Image = My.Resources.Resources.action_add_16xLG
        Me.menuScAdd.Name = "menuScAdd"
        Me.menuScAdd.Size = New System.Drawing.Size(118, 22)
        Me.menuScAdd.Text = "Add"
        '
        'menuScCopy
        '
        Me.menuScCopy.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.menuScCopy.Image = My.Resources.Resources.CopyHS
        Me.menuScCopy.Name = "menuScCopy"
        Me.menuScCopy.Size = New System.Drawing.Size(118, 22)
        Me.menuScCopy.Text = "Copy"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(115, 6)
        '
        'menuScDelete
        '
        Me.menuScDelete.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.menuScDelete.Image = My.Resources.Resources.delete
        Me.menuScDelete.Name = "menuScDelete"
        Me.menuScDelete.Size = New System.Drawing.Size(118, 22)
        Me.menuScDelete.Text = "Delete"
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(115, 6)
        '
        'menuShowLink1
        '
        Me.menuShowLink1.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.menuShowLink1.Image = My.Resources.Resources.AA_list
        Me.menuShowLink1.Name = "menuShowLink1"
        Me.menuShowLink1.Size = New System.Drawing.Size(118, 22)
        Me.menuShowLink1.Text = "Link"
        '
        'ToolStripMenuItem22
        '
        Me.ToolStripMenuItem22.Name = "ToolStripMenuItem22"
        Me.ToolStripMenuItem22.Size = New System.Drawing.Size(115, 6)
        '
        'menuScFilter
        '
        Me.menuScFilter.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.menuScFilter.Image = My.Resources.Resources.Filter2HS
        Me.menuScFilter.Name = "menuScFilter"
        Me.menuScFilter.Size = New System.Drawing.Size(118, 22)
        Me.menuScFilter.Text = "Filter"
        '
        'ToolStripMenuItem32
        '
        Me.ToolStripMenuItem32.Name = "ToolStripMenuItem32"
        Me.ToolStripMenuItem32.Size = New System.Drawing.Size(115, 6)
        '
        'menuScRefresh
        '
        Me.menuScRefresh.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.menuScRefresh.Image = My.Resources.Resources.Refresh
        Me.menuScRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.menuScRefresh.Name = "menuScRefresh"
        Me.menuScRefresh.Size = New System.Drawing.Size(118, 22)
        Me.menuScRefresh.Text = "Refresh"
        '
        'menuSystemVariable
        '
        Me.menuSystemVariable.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuSysOpen, Me.menuSysOpen2, Me.menuSysSave, Me.menuSysLoadBase, Me.ToolStripMenuItem20, Me.menuSysAdd, Me.menuSysCopy, Me.ToolStripMenuItem16, Me.menuSysDelete, Me.ToolStripMenuItem17, Me.menuShowLink2, Me.ToolStripMenuItem24, Me.menuSysFilter, Me.ToolStripMenuItem33, Me.menuSysRefresh})
        Me.menuSystemVariable.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.menuSystemVariable.Name = "menuSystemVariable"
        Me.menuSystemVariable.Size = New System.Drawing.Size(114, 20)
        Me.menuSystemVariable.Text = "System variable"
        '
        'menuSysOpen
        '
        Me.menuSysOpen.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.menuSysOpen.Image = My.Resources.Resources.openHS
        Me.menuSysOpen.Name = "menuSysOpen"
        Me.menuSysOpen.Size = New System.Drawing.Size(130, 22)
        Me.menuSysOpen.Text = "Open"
        '
        'menuSysOpen2
        '
        Me.menuSysOpen2.Image = My.Resources.Resources.openHS
        Me.menuSysOpen2.Name = "menuSysOpen2"
        Me.menuSysOpen2.Size = New System.Drawing.Size(130, 22)
        Me.menuSysOpen2.Text = "Open"
        '
        'menuSysSave
        '
        Me.menuSysSave.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.menuSysSave.Image = My.Resources.Resources.saveHS
        Me.menuSysSave.Name = "menuSysSave"
        Me.menuSysSave.Size = New System.Drawing.Size(130, 22)
        Me.menuSysSave.Text = "Save"
        '
        'menuSysLoadBase
        '
        Me.menuSysLoadBase.Image = My.Resources.Resources.Base
        Me.menuSysLoadBase.Name = "menuSysLoadBase"
        Me.menuSysLoadBase.Size = New System.Drawing.Size(130, 22)
        Me.menuSysLoadBase.Text = "LoadBase"
        '
        'ToolStripMenuItem20
        '
        Me.ToolStripMenuItem20.Name = "ToolStripMenuItem20"
        Me.ToolStripMenuItem20.Size = New System.Drawing.Size(127, 6)
        '
        'menuSysAdd
        '
        Me.menuSysAdd.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.menuSysAdd.Image = My.Resources.Resources.action_add_16xLG
        Me.menuSysAdd.Name = "menuSysAdd"
        Me.menuSysAdd.Size = New System.Drawing.Size(130, 22)
        Me.menuSysAdd.Text = "Add"
        '
        'menuSysCopy
        '
        Me.menuSysCopy.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.menuSysCopy.Image = My.Resources.Resources.CopyHS
        Me.menuSysCopy.Name = "menuSysCopy"
        Me.menuSysCopy.Size = New System.Drawing.Size(130, 22)
        Me.menuSysCopy.Text = "Copy"
        '
        'ToolStripMenuItem16
        '
        Me.ToolStripMenuItem16.Name = "ToolStripMenuItem16"
        Me.ToolStripMenuItem16.Size = New System.Drawing.Size(127, 6)
        '
        'menuSysDelete
        '
        Me.menuSysDelete.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.menuSysDelete.Image = My.Resources.Resources.delete
        Me.menuSysDelete.Name = "menuSysDelete"
        Me.menuSysDelete.Size = New System.Drawing.Size(130, 22)
        Me.menuSysDelete.Text = "Delete"
        '
        'ToolStripMenuItem17
        '
        Me.ToolStripMenuItem17.Name = "ToolStripMenuItem17"
        Me.ToolStripMenuItem17.Size = New System.Drawing.Size(127, 6)
        '
        'menuShowLink2
        '
        Me.menuShowLink2.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.menuShowLink2.Image = My.Resources.Resources.AA_list
        Me.menuShowLink2.Name = "menuShowLink2"
        Me.menuShowLink2.Size = New System.Drawing.Size(130, 22)
        Me.menuShowLink2.Text = "Link"
        '
        'ToolStripMenuItem24
        '
        Me.ToolStripMenuItem24.Name = "ToolStripMenuItem24"
        Me.ToolStripMenuItem24.Size = New System.Drawing.Size(127, 6)
        '
        'menuSysFilter
        '
        Me.menuSysFilter.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.menuSysFilter.Image = My.Resources.Resources.Filter2HS
        Me.menuSysFilter.Name = "menuSysFilter"
        Me.menuSysFilter.Size = New System.Drawing.Size(130, 22)
        Me.menuSysFilter.Text = "Filter"
        '
        'ToolStripMenuItem33
        '
        Me.ToolStripMenuItem33.Name = "ToolStripMenuItem33"
        Me.ToolStripMenuItem33.Size = New System.Drawing.Size(127, 6)
        '
        'menuSysRefresh
        '
        Me.menuSysRefresh.Image = My.Resources.Resources.Refresh
        Me.menuSysRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.menuSysRefresh.Name = "menuSysRefresh"
        Me.menuSysRefresh.Size = New System.Drawing.Size(130, 22)
        Me.menuSysRefresh.Text = "Refresh"
        '
        'menuBaseData
        '
        Me.menuBaseData.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuSceneTemplate, Me.menuBaseSystemVariable, Me.menuMacroLibrary, Me.menuLayoutGallery, Me.menuDialogGallery})
        Me.menuBaseData.Name = "menuBaseData"
        Me.menuBaseData.Size = New System.Drawing.Size(77, 20)
        Me.menuBaseData.Text = "Base data"
        '
        'menuSceneTemplate
        '
        Me.menuSceneTemplate.Name = "menuSceneTemplate"
        Me.menuSceneTemplate.Size = New System.Drawing.Size(199, 22)
        Me.menuSceneTemplate.Text = "Scene template"
        '
        'menuBaseSystemVariable
        '
        Me.menuBaseSystemVariable.Name = "menuBaseSystemVariable"
        Me.menuBaseSystemVariable.Size = New System.Drawing.Size(199, 22)
        Me.menuBaseSystemVariable.Text = "Base system variable"
        '
        'menuMacroLibrary
        '
        Me.menuMacroLibrary.Name = "menuMacroLibrary"
        Me.menuMacroLibrary.Size = New System.Drawing.Size(199, 22)
        Me.menuMacroLibrary.Text = "Macro library"
        '
        'menuLayoutGallery
        '
        Me.menuLayoutGallery.Name = "menuLayoutGallery"
        Me.menuLayoutGallery.Size = New System.Drawing.Size(199, 22)
        Me.menuLayoutGallery.Text = "Layout Gallery"
        '
        'menuDialogGallery
        '
        Me.menuDialogGallery.Name = "menuDialogGallery"
        Me.menuDialogGallery.Size = New System.Drawing.Size(199, 22)
        Me.menuDialogGallery.Text = "Dialog Gallery"
        '
        'tipInfo
        '
        Me.tipInfo.IsBalloon = True
        '
        'pnlBaseArea
        '
        Me.pnlBaseArea.Controls.Add(Me.TabControl1)
        Me.pnlBaseArea.Controls.Add(Me.pnlRightSpacer)
        Me.pnlBaseArea.Controls.Add(Me.pnlLeftSpacer)
        Me.pnlBaseArea.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBaseArea.Location = New System.Drawing.Point(0, 24)
        Me.pnlBaseArea.Name = "pnlBaseArea"
        Me.pnlBaseArea.Size = New System.Drawing.Size(1018, 659)
        Me.pnlBaseArea.TabIndex = 5
        '
        'pnlRightSpacer
        '
        Me.pnlRightSpacer.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlRightSpacer.Location = New System.Drawing.Point(996, 0)
        Me.pnlRightSpacer.Name = "pnlRightSpacer"
        Me.pnlRightSpacer.Size = New System.Drawing.Size(22, 659)
        Me.pnlRightSpacer.TabIndex = 1
        '
        'pnlLeftSpacer
        '
        Me.pnlLeftSpacer.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlLeftSpacer.Location = New System.Drawing.Point(0, 0)
        Me.pnlLeftSpacer.Name = "pnlLeftSpacer"
        Me.pnlLeftSpacer.Size = New System.Drawing.Size(22, 659)
        Me.pnlLeftSpacer.TabIndex = 0
        '
        'popLeftSideWindow
        '
        Me.popLeftSideWindow.Alignment = System.Windows.Forms.TabAlignment.Left
        Me.popLeftSideWindow.CanOpen = True
        Me.popLeftSideWindow.Controls.Add(Me.tabScene)
        Me.popLeftSideWindow.Dock = System.Windows.Forms.DockStyle.Left
        Me.popLeftSideWindow.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.popLeftSideWindow.ImageList = Me.imgTabIcon
        Me.popLeftSideWindow.IsOpen = True
        Me.popLeftSideWindow.ItemSize = New System.Drawing.Size(120, 20)
        Me.popLeftSideWindow.Location = New System.Drawing.Point(0, 24)
        Me.popLeftSideWindow.Multiline = True
        Me.popLeftSideWindow.Name = "popLeftSideWindow"
        Me.popLeftSideWindow.SelectedIndex = 0
        Me.popLeftSideWindow.Size = New System.Drawing.Size(272, 659)
        Me.popLeftSideWindow.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.popLeftSideWindow.TabIndex = 5
        Me.popLeftSideWindow.TitleBackColor = System.Drawing.Color.FromArgb(CType(CType(185, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(234, Byte), Integer))
        '
        'tabScene
        '
        Me.tabScene.Controls.Add(Me.pnlScene)
        Me.tabScene.ImageIndex = 1
        Me.tabScene.Location = New System.Drawing.Point(24, 4)
        Me.tabScene.Name = "tabScene"
        Me.tabScene.Size = New System.Drawing.Size(244, 651)
        Me.tabScene.TabIndex = 0
        Me.tabScene.Text = "Scene"
        '
        'pnlScene
        '
        Me.pnlScene.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlScene.Location = New System.Drawing.Point(0, 20)
        Me.pnlScene.Name = "pnlScene"
        Me.pnlScene.Size = New System.Drawing.Size(244, 631)
        Me.pnlScene.TabIndex = 1
        '
        'popRightSideWindow
        '
        Me.popRightSideWindow.Alignment = System.Windows.Forms.TabAlignment.Right
        Me.popRightSideWindow.CanOpen = True
        Me.popRightSideWindow.Controls.Add(Me.tabProcItem)
        Me.popRightSideWindow.Dock = System.Windows.Forms.DockStyle.Right
        Me.popRightSideWindow.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.popRightSideWindow.ImageList = Me.imgTabIcon
        Me.popRightSideWindow.IsOpen = True
        Me.popRightSideWindow.ItemSize = New System.Drawing.Size(120, 20)
        Me.popRightSideWindow.Location = New System.Drawing.Point(682, 24)
        Me.popRightSideWindow.Multiline = True
        Me.popRightSideWindow.Name = "popRightSideWindow"
        Me.popRightSideWindow.SelectedIndex = 0
        Me.popRightSideWindow.Size = New System.Drawing.Size(336, 659)
        Me.popRightSideWindow.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.popRightSideWindow.TabIndex = 1
        Me.popRightSideWindow.TitleBackColor = System.Drawing.Color.FromArgb(CType(CType(185, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(234, Byte), Integer))
        '
        'tabProcItem
        '
        Me.tabProcItem.Controls.Add(Me.pnlProcItem)
        Me.tabProcItem.ImageIndex = 0
        Me.tabProcItem.Location = New System.Drawing.Point(4, 4)
        Me.tabProcItem.Name = "tabProcItem"
        Me.tabProcItem.Size = New System.Drawing.Size(308, 651)
        Me.tabProcItem.TabIndex = 0
        Me.tabProcItem.Text = "ProcItem"
        '
        'pnlProcItem
        '
        Me.pnlProcItem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlProcItem.Location = New System.Drawing.Point(0, 20)
        Me.pnlProcItem.Name = "pnlProcItem"
        Me.pnlProcItem.Size = New System.Drawing.Size(308, 631)
        Me.pnlProcItem.TabIndex = 5
        '
        'pnlBottom
        '
        Me.pnlBottom.Controls.Add(Me.btnClose)
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.Location = New System.Drawing.Point(0, 683)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(1018, 56)
        Me.pnlBottom.TabIndex = 3
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.btnClose.Location = New System.Drawing.Point(8, 8)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(80, 40)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'DataGridViewButtonColumn1
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGridViewButtonColumn1.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewButtonColumn1.FillWeight = 24.0!
        Me.DataGridViewButtonColumn1.HeaderText = ""
        Me.DataGridViewButtonColumn1.Name = "DataGridViewButtonColumn1"
        Me.DataGridViewButtonColumn1.ReadOnly = True
        Me.DataGridViewButtonColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewButtonColumn1.Text = ""
        Me.DataGridViewButtonColumn1.UseColumnTextForButtonValue = True
        Me.DataGridViewButtonColumn1.Width = 24
        '
        'DataGridViewDisableButtonColumn1
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGridViewDisableButtonColumn1.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewDisableButtonColumn1.FillWeight = 24.0!
        Me.DataGridViewDisableButtonColumn1.HeaderText = ""
        Me.DataGridViewDisableButtonColumn1.Name = "DataGridViewDisableButtonColumn1"
        Me.DataGridViewDisableButtonColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewDisableButtonColumn1.Text = "..."
        Me.DataGridViewDisableButtonColumn1.UseColumnTextForButtonValue = True
        Me.DataGridViewDisableButtonColumn1.Width = 24
        '
        'DataGridViewButtonColumn2
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewButtonColumn2.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewButtonColumn2.FillWeight = 24.0!
        Me.DataGridViewButtonColumn2.HeaderText = ""
        Me.DataGridViewButtonColumn2.Name = "DataGridViewButtonColumn2"
        Me.DataGridViewButtonColumn2.ReadOnly = True
        Me.DataGridViewButtonColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewButtonColumn2.Text = ""
        Me.DataGridViewButtonColumn2.UseColumnTextForButtonValue = True
        Me.DataGridViewButtonColumn2.Width = 24
        '
        'DataGridViewButtonColumn3
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGridViewButtonColumn3.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewButtonColumn3.FillWeight = 24.0!
        Me.DataGridViewButtonColumn3.HeaderText = ""
        Me.DataGridViewButtonColumn3.Name = "DataGridViewButtonColumn3"
        Me.DataGridViewButtonColumn3.ReadOnly = True
        Me.DataGridViewButtonColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewButtonColumn3.Text = ""
        Me.DataGridViewButtonColumn3.UseColumnTextForButtonValue = True
        Me.DataGridViewButtonColumn3.Width = 24
        '
        'DataGridViewButtonColumn4
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGridViewButtonColumn4.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewButtonColumn4.FillWeight = 24.0!
        Me.DataGridViewButtonColumn4.HeaderText = ""
        Me.DataGridViewButtonColumn4.Name = "DataGridViewButtonColumn4"
        Me.DataGridViewButtonColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewButtonColumn4.Text = "..."
        Me.DataGridViewButtonColumn4.UseColumnTextForButtonValue = True
        Me.DataGridViewButtonColumn4.Width = 24
        '
        'DataGridViewButtonColumn5
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGridViewButtonColumn5.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewButtonColumn5.FillWeight = 24.0!
        Me.DataGridViewButtonColumn5.HeaderText = ""
        Me.DataGridViewButtonColumn5.Name = "DataGridViewButtonColumn5"
        Me.DataGridViewButtonColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewButtonColumn5.Text = "..."
        Me.DataGridViewButtonColumn5.UseColumnTextForButtonValue = True
        Me.DataGridViewButtonColumn5.Width = 24
        '
        'DataGridViewDisableButtonColumn2
        '
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGridViewDisableButtonColumn2.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewDisableButtonColumn2.FillWeight = 24.0!
        Me.DataGridViewDisableButtonColumn2.HeaderText = ""
        Me.DataGridViewDisableButtonColumn2.Name = "DataGridViewDisableButtonColumn2"
        Me.DataGridViewDisableButtonColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewDisableButtonColumn2.Text = "..."
        Me.DataGridViewDisableButtonColumn2.UseColumnTextForButtonValue = True
        Me.DataGridViewDisableButtonColumn2.Width = 24
        '
        'DataGridViewButtonColumn6
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGridViewButtonColumn6.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewButtonColumn6.FillWeight = 24.0!
        Me.DataGridViewButtonColumn6.HeaderText = ""
        Me.DataGridViewButtonColumn6.Name = "DataGridViewButtonColumn6"
        Me.DataGridViewButtonColumn6.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewButtonColumn6.Text = "..."
        Me.DataGridViewButtonColumn6.UseColumnTextForButtonValue = True
        Me.DataGridViewButtonColumn6.Width = 24
        '
        'DataGridViewButtonColumn7
        '
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle24.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGridViewButtonColumn7.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewButtonColumn7.FillWeight = 24.0!
        Me.DataGridViewButtonColumn7.HeaderText = ""
        Me.DataGridViewButtonColumn7.Name = "DataGridViewButtonColumn7"
        Me.DataGridViewButtonColumn7.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewButtonColumn7.Text = "..."
        Me.DataGridViewButtonColumn7.UseColumnTextForButtonValue = True
        Me.DataGridViewButtonColumn7.Width = 24
        '
        'DataGridViewButtonColumn8
        '
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle25.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle25.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGridViewButtonColumn8.DefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridViewButtonColumn8.FillWeight = 24.0!
        Me.DataGridViewButtonColumn8.HeaderText = ""
        Me.DataGridViewButtonColumn8.Name = "DataGridViewButtonColumn8"
        Me.DataGridViewButtonColumn8.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewButtonColumn8.Text = "..."
        Me.DataGridViewButtonColumn8.UseColumnTextForButtonValue = True
        Me.DataGridViewButtonColumn8.Width = 24
        '
        'DataGridViewDisableButtonColumn3
        '
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle26.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle26.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGridViewDisableButtonColumn3.DefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridViewDisableButtonColumn3.FillWeight = 24.0!
        Me.DataGridViewDisableButtonColumn3.HeaderText = ""
        Me.DataGridViewDisableButtonColumn3.Name = "DataGridViewDisableButtonColumn3"
        Me.DataGridViewDisableButtonColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewDisableButtonColumn3.Text = "..."
        Me.DataGridViewDisableButtonColumn3.UseColumnTextForButtonValue = True
        Me.DataGridViewDisableButtonColumn3.Width = 24
        '
        'DataGridViewDisableButtonColumn4
        '
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle27.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle27.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGridViewDisableButtonColumn4.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewDisableButtonColumn4.FillWeight = 24.0!
        Me.DataGridViewDisableButtonColumn4.HeaderText = ""
        Me.DataGridViewDisableButtonColumn4.Name = "DataGridViewDisableButtonColumn4"
        Me.DataGridViewDisableButtonColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewDisableButtonColumn4.Text = "..."
        Me.DataGridViewDisableButtonColumn4.UseColumnTextForButtonValue = True
        Me.DataGridViewDisableButtonColumn4.Width = 24
        '
        'DataGridViewDisableButtonColumn5
        '
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle28.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle28.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGridViewDisableButtonColumn5.DefaultCellStyle = DataGridViewCellStyle28
        Me.DataGridViewDisableButtonColumn5.FillWeight = 24.0!
        Me.DataGridViewDisableButtonColumn5.HeaderText = ""
        Me.DataGridViewDisableButtonColumn5.Name = "DataGridViewDisableButtonColumn5"
        Me.DataGridViewDisableButtonColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewDisableButtonColumn5.Text = "..."
        Me.DataGridViewDisableButtonColumn5.UseColumnTextForButtonValue = True
        Me.DataGridViewDisableButtonColumn5.Width = 24
        '
        'DataGridViewDisableButtonColumn6
        '
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle29.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle29.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGridViewDisableButtonColumn6.DefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridViewDisableButtonColumn6.FillWeight = 24.0!
        Me.DataGridViewDisableButtonColumn6.HeaderText = ""
        Me.DataGridViewDisableButtonColumn6.Name = "DataGridViewDisableButtonColumn6"
        Me.DataGridViewDisableButtonColumn6.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewDisableButtonColumn6.Text = "..."
        Me.DataGridViewDisableButtonColumn6.UseColumnTextForButtonValue = True
        Me.DataGridViewDisableButtonColumn6.Width = 24
        '
        'DataGridViewButtonColumn9
        '
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle30.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle30.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGridViewButtonColumn9.DefaultCellStyle = DataGridViewCellStyle30
        Me.DataGridViewButtonColumn9.FillWeight = 24.0!
        Me.DataGridViewButtonColumn9.HeaderText = ""
        Me.DataGridViewButtonColumn9.Name = "DataGridViewButtonColumn9"
        Me.DataGridViewButtonColumn9.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewButtonColumn9.Text = "..."
        Me.DataGridViewButtonColumn9.UseColumnTextForButtonValue = True
        Me.DataGridViewButtonColumn9.Width = 24
        '
        'DataGridViewButtonColumn10
        '
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle31.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle31.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle31.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle31.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGridViewButtonColumn10.DefaultCellStyle = DataGridViewCellStyle31
        Me.DataGridViewButtonColumn10.FillWeight = 24.0!
        Me.DataGridViewButtonColumn10.HeaderText = ""
        Me.DataGridViewButtonColumn10.Name = "DataGridViewButtonColumn10"
        Me.DataGridViewButtonColumn10.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewButtonColumn10.Text = "..."
        Me.DataGridViewButtonColumn10.UseColumnTextForButtonValue = True
        Me.DataGridViewButtonColumn10.Width = 24
        '
        'DataGridViewButtonColumn11
        '
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle32.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle32.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle32.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle32.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGridViewButtonColumn11.DefaultCellStyle = DataGridViewCellStyle32
        Me.DataGridViewButtonColumn11.FillWeight = 24.0!
        Me.DataGridViewButtonColumn11.HeaderText = ""
        Me.DataGridViewButtonColumn11.Name = "DataGridViewButtonColumn11"
        Me.DataGridViewButtonColumn11.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewButtonColumn11.Text = "..."
        Me.DataGridViewButtonColumn11.UseColumnTextForButtonValue = True
        Me.DataGridViewButtonColumn11.Width = 24
        '
        'MainFormView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1018, 739)
        Me.Controls.Add(Me.popLeftSideWindow)
        Me.Controls.Add(Me.popRightSideWindow)
        Me.Controls.Add(Me.pnlBaseArea)
        Me.Controls.Add(Me.pnlBottom)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(256, 256)
        Me.Name = "MainFormView"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "MainFormView"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.cmenuUnitFlow.ResumeLayout(False)
        Me.toolFlow2.ResumeLayout(False)
        Me.toolFlow2.PerformLayout()
        CType(Me.tbarFlowSize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.toolFlow1.ResumeLayout(False)
        Me.toolFlow1.PerformLayout()
        Me.toolUnitParam.ResumeLayout(False)
        Me.toolUnitParam.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.dgvSceneVar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmenuSceneVar.ResumeLayout(False)
        Me.toolScVar.ResumeLayout(False)
        Me.toolScVar.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.dgvSystemVar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmenuSystemVar.ResumeLayout(False)
        Me.toolSysVar.ResumeLayout(False)
        Me.toolSysVar.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.pnlBaseArea.ResumeLayout(False)
        Me.popLeftSideWindow.ResumeLayout(False)
        Me.tabScene.ResumeLayout(False)
        Me.popRightSideWindow.ResumeLayout(False)
        Me.tabProcItem.ResumeLayout(False)
        Me.pnlBottom.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
