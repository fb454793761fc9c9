Partial Class FlowViewerForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FlowViewerForm))
        Me.btnStartFlowEditer = New FZ_CustomControl.ImageButton
        Me.btnInsert = New FZ_CustomControl.ImageButton
        Me.btnAdd = New FZ_CustomControl.ImageButton
        Me.btnDelete = New FZ_CustomControl.ImageButton
        Me.DispPanel = New System.Windows.Forms.Panel
        Me.pbFlowView = New System.Windows.Forms.PictureBox
        Me.gpEditFlow = New FZ_CustomControl.GroupPanel
        Me.btnDisabled = New FZ_CustomControl.ImageButton
        Me.grpSearch = New FZ_CustomControl.GroupPanel
        Me.pbStop = New System.Windows.Forms.PictureBox
        Me.btnSearchUp = New FZ_CustomControl.ImageButton
        Me.btnSearchDown = New FZ_CustomControl.ImageButton
        Me.tvwItemList = New FZ_CustomControl.ItemTree
        Me.btnMove = New FZ_CustomControl.ImageButton
        Me.btnNewFolder = New FZ_CustomControl.ImageButton
        Me.btnLoad = New FZ_CustomControl.ImageButton
        Me.btnSave = New FZ_CustomControl.ImageButton
        Me.btnRename = New FZ_CustomControl.ImageButton
        Me.btnPaste = New FZ_CustomControl.ImageButton
        Me.btnCopy = New FZ_CustomControl.ImageButton
        Me.btnFlowChart = New FZ_CustomControl.ImageButton
        Me.btnAllView = New FZ_CustomControl.ImageButton
        Me.ImageList24 = New System.Windows.Forms.ImageList
        Me.ContextMenuFlow = New System.Windows.Forms.ContextMenu
        Me.cmnuRenameUnit = New System.Windows.Forms.MenuItem
        Me.cmnuCopyUnit = New System.Windows.Forms.MenuItem
        Me.cmnuPasteUnit = New System.Windows.Forms.MenuItem
        Me.cmnuDeleteUnit = New System.Windows.Forms.MenuItem
        Me.cmnuInsertFolder = New System.Windows.Forms.MenuItem
        Me.cmnuSaveUnit = New System.Windows.Forms.MenuItem
        Me.cmnuLoadUnit = New System.Windows.Forms.MenuItem
        Me.cmnuDisableUnit = New System.Windows.Forms.MenuItem
        Me.btnClose = New FZ_CustomControl.ImageButton
        Me.ImageWindowS = New FZ_FormBase.ImageWindowS
        Me.TimerScroll = New System.Windows.Forms.Timer
        Me.scrollBarV = New System.Windows.Forms.VScrollBar
        Me.scrollBarH = New System.Windows.Forms.HScrollBar
        Me.ImageListOKNG = New System.Windows.Forms.ImageList
        Me.ImageListMoveEdit = New System.Windows.Forms.ImageList
        Me.DispPanel.SuspendLayout()
        Me.gpEditFlow.SuspendLayout()
        Me.grpSearch.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnStartFlowEditer
        '
        Me.btnStartFlowEditer.BorderColor = System.Drawing.Color.Empty
        Me.btnStartFlowEditer.ButtonStyle = FZ_CustomControl.ButtonStyle.Standard
        Me.btnStartFlowEditer.DataIdent = ""
        Me.btnStartFlowEditer.DataType = FZ_CustomControl.DATATYPE.DATATYPE_BOOL
        Me.btnStartFlowEditer.DropDownMenu = Nothing
        Me.btnStartFlowEditer.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnStartFlowEditer.Icon = Nothing
        Me.btnStartFlowEditer.IconDisabled = Nothing
        Me.btnStartFlowEditer.ImageDisabled = Nothing
        Me.btnStartFlowEditer.ImageEnabledOFF = Nothing
        Me.btnStartFlowEditer.ImageEnabledON = Nothing
        Me.btnStartFlowEditer.Location = New System.Drawing.Point(9, 8)
        Me.btnStartFlowEditer.Name = "btnStartFlowEditer"
        Me.btnStartFlowEditer.RefreshWindow = Nothing
        Me.btnStartFlowEditer.Size = New System.Drawing.Size(234, 23)
        Me.btnStartFlowEditer.StopChangeEvent = True
        Me.btnStartFlowEditer.TabIndex = 0
        Me.btnStartFlowEditer.Text = "Flow Editer"
        Me.btnStartFlowEditer.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnStartFlowEditer.TextIdent = ""
        Me.btnStartFlowEditer.TransparentBackground = True
        Me.btnStartFlowEditer.UnitNo = -1
        '
        'btnInsert
        '
        Me.btnInsert.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnInsert.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnInsert.ButtonStyle = FZ_CustomControl.ButtonStyle.Standard
        Me.btnInsert.DataIdent = ""
        Me.btnInsert.DataType = FZ_CustomControl.DATATYPE.DATATYPE_BOOL
        Me.btnInsert.DropDownMenu = Nothing
        Me.btnInsert.Icon = CType(resources.GetObject("btnInsert.Icon"), System.Drawing.Image)
        Me.btnInsert.IconDisabled = CType(resources.GetObject("btnInsert.IconDisabled"), System.Drawing.Image)
        Me.btnInsert.ImageDisabled = Nothing
        Me.btnInsert.ImageEnabledOFF = Nothing
        Me.btnInsert.ImageEnabledON = Nothing
        Me.btnInsert.Location = New System.Drawing.Point(9, 363)
        Me.btnInsert.Name = "btnInsert"
        Me.btnInsert.RefreshWindow = Nothing
        Me.btnInsert.Size = New System.Drawing.Size(40, 40)
        Me.btnInsert.StopChangeEvent = True
        Me.btnInsert.TabIndex = 1
        Me.btnInsert.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnInsert.TextIdent = ""
        Me.btnInsert.TransparentBackground = True
        Me.btnInsert.UnitNo = -1
        '
        'btnAdd
        '
        Me.btnAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAdd.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnAdd.ButtonStyle = FZ_CustomControl.ButtonStyle.Standard
        Me.btnAdd.DataIdent = ""
        Me.btnAdd.DataType = FZ_CustomControl.DATATYPE.DATATYPE_BOOL
        Me.btnAdd.DropDownMenu = Nothing
        Me.btnAdd.Icon = CType(resources.GetObject("btnAdd.Icon"), System.Drawing.Image)
        Me.btnAdd.IconDisabled = CType(resources.GetObject("btnAdd.IconDisabled"), System.Drawing.Image)
        Me.btnAdd.ImageDisabled = Nothing
        Me.btnAdd.ImageEnabledOFF = Nothing
        Me.btnAdd.ImageEnabledON = Nothing
        Me.btnAdd.Location = New System.Drawing.Point(10, 317)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.RefreshWindow = Nothing
        Me.btnAdd.Size = New System.Drawing.Size(40, 40)
        Me.btnAdd.StopChangeEvent = True
        Me.btnAdd.TabIndex = 3
        Me.btnAdd.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAdd.TextIdent = ""
        Me.btnAdd.TransparentBackground = True
        Me.btnAdd.UnitNo = -1
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelete.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnDelete.ButtonStyle = FZ_CustomControl.ButtonStyle.Standard
        Me.btnDelete.DataIdent = ""
        Me.btnDelete.DataType = FZ_CustomControl.DATATYPE.DATATYPE_BOOL
        Me.btnDelete.DropDownMenu = Nothing
        Me.btnDelete.Icon = CType(resources.GetObject("btnDelete.Icon"), System.Drawing.Image)
        Me.btnDelete.IconDisabled = CType(resources.GetObject("btnDelete.IconDisabled"), System.Drawing.Image)
        Me.btnDelete.ImageDisabled = Nothing
        Me.btnDelete.ImageEnabledOFF = Nothing
        Me.btnDelete.ImageEnabledON = Nothing
        Me.btnDelete.Location = New System.Drawing.Point(149, 317)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.RefreshWindow = Nothing
        Me.btnDelete.Size = New System.Drawing.Size(40, 40)
        Me.btnDelete.StopChangeEvent = True
        Me.btnDelete.TabIndex = 5
        Me.btnDelete.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDelete.TextIdent = ""
        Me.btnDelete.TransparentBackground = True
        Me.btnDelete.UnitNo = -1
        '
        'DispPanel
        '
        Me.DispPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DispPanel.Controls.Add(Me.pbFlowView)
        Me.DispPanel.Location = New System.Drawing.Point(3, 3)
        Me.DispPanel.Name = "DispPanel"
        Me.DispPanel.Size = New System.Drawing.Size(743, 710)
        '
        'pbFlowView
        '
        Me.pbFlowView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbFlowView.Location = New System.Drawing.Point(0, 0)
        Me.pbFlowView.Name = "pbFlowView"
        Me.pbFlowView.Size = New System.Drawing.Size(743, 710)
        '
        'gpEditFlow
        '
        Me.gpEditFlow.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gpEditFlow.Controls.Add(Me.btnDisabled)
        Me.gpEditFlow.Controls.Add(Me.grpSearch)
        Me.gpEditFlow.Controls.Add(Me.tvwItemList)
        Me.gpEditFlow.Controls.Add(Me.btnMove)
        Me.gpEditFlow.Controls.Add(Me.btnNewFolder)
        Me.gpEditFlow.Controls.Add(Me.btnLoad)
        Me.gpEditFlow.Controls.Add(Me.btnSave)
        Me.gpEditFlow.Controls.Add(Me.btnRename)
        Me.gpEditFlow.Controls.Add(Me.btnPaste)
        Me.gpEditFlow.Controls.Add(Me.btnCopy)
        Me.gpEditFlow.Controls.Add(Me.btnStartFlowEditer)
        Me.gpEditFlow.Controls.Add(Me.btnAdd)
        Me.gpEditFlow.Controls.Add(Me.btnDelete)
        Me.gpEditFlow.Controls.Add(Me.btnInsert)
        Me.gpEditFlow.FrameColor = System.Drawing.Color.RoyalBlue
        Me.gpEditFlow.FrameWidth = 2
        Me.gpEditFlow.Location = New System.Drawing.Point(769, 193)
        Me.gpEditFlow.Name = "gpEditFlow"
        Me.gpEditFlow.Size = New System.Drawing.Size(253, 455)
        Me.gpEditFlow.TextIdent = ""
        Me.gpEditFlow.TitleColor = System.Drawing.Color.Black
        Me.gpEditFlow.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.gpEditFlow.TitleText = ""
        Me.gpEditFlow.TransparentBackground = False
        '
        'btnDisabled
        '
        Me.btnDisabled.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDisabled.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnDisabled.ButtonStyle = FZ_CustomControl.ButtonStyle.Standard
        Me.btnDisabled.DataIdent = ""
        Me.btnDisabled.DataType = FZ_CustomControl.DATATYPE.DATATYPE_BOOL
        Me.btnDisabled.DropDownMenu = Nothing
        Me.btnDisabled.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnDisabled.Icon = CType(resources.GetObject("btnDisabled.Icon"), System.Drawing.Image)
        Me.btnDisabled.IconDisabled = CType(resources.GetObject("btnDisabled.IconDisabled"), System.Drawing.Image)
        Me.btnDisabled.ImageDisabled = Nothing
        Me.btnDisabled.ImageEnabledOFF = Nothing
        Me.btnDisabled.ImageEnabledON = Nothing
        Me.btnDisabled.Location = New System.Drawing.Point(103, 363)
        Me.btnDisabled.Name = "btnDisabled"
        Me.btnDisabled.RefreshWindow = Nothing
        Me.btnDisabled.Size = New System.Drawing.Size(40, 40)
        Me.btnDisabled.StopChangeEvent = True
        Me.btnDisabled.TabIndex = 46
        Me.btnDisabled.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDisabled.TextIdent = ""
        Me.btnDisabled.TransparentBackground = True
        Me.btnDisabled.UnitNo = -1
        '
        'grpSearch
        '
        Me.grpSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpSearch.Controls.Add(Me.pbStop)
        Me.grpSearch.Controls.Add(Me.btnSearchUp)
        Me.grpSearch.Controls.Add(Me.btnSearchDown)
        Me.grpSearch.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpSearch.FrameWidth = 1
        Me.grpSearch.Location = New System.Drawing.Point(196, 317)
        Me.grpSearch.Name = "grpSearch"
        Me.grpSearch.Size = New System.Drawing.Size(47, 132)
        Me.grpSearch.TextIdent = ""
        Me.grpSearch.TitleColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grpSearch.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpSearch.TitleText = ""
        Me.grpSearch.TransparentBackground = False
        '
        'pbStop
        '
        Me.pbStop.Image = CType(resources.GetObject("pbStop.Image"), System.Drawing.Image)
        Me.pbStop.Location = New System.Drawing.Point(4, 3)
        Me.pbStop.Name = "pbStop"
        Me.pbStop.Size = New System.Drawing.Size(22, 22)
        Me.pbStop.Visible = False
        '
        'btnSearchUp
        '
        Me.btnSearchUp.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnSearchUp.ButtonStyle = FZ_CustomControl.ButtonStyle.Standard
        Me.btnSearchUp.DataIdent = ""
        Me.btnSearchUp.DataType = FZ_CustomControl.DATATYPE.DATATYPE_BOOL
        Me.btnSearchUp.DropDownMenu = Nothing
        Me.btnSearchUp.Icon = CType(resources.GetObject("btnSearchUp.Icon"), System.Drawing.Image)
        Me.btnSearchUp.IconDisabled = CType(resources.GetObject("btnSearchUp.IconDisabled"), System.Drawing.Image)
        Me.btnSearchUp.ImageDisabled = Nothing
        Me.btnSearchUp.ImageEnabledOFF = Nothing
        Me.btnSearchUp.ImageEnabledON = Nothing
        Me.btnSearchUp.Location = New System.Drawing.Point(4, 22)
        Me.btnSearchUp.Name = "btnSearchUp"
        Me.btnSearchUp.RefreshWindow = Nothing
        Me.btnSearchUp.Size = New System.Drawing.Size(40, 40)
        Me.btnSearchUp.StopChangeEvent = True
        Me.btnSearchUp.TabIndex = 13
        Me.btnSearchUp.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSearchUp.TextIdent = ""
        Me.btnSearchUp.TransparentBackground = True
        Me.btnSearchUp.UnitNo = -1
        '
        'btnSearchDown
        '
        Me.btnSearchDown.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnSearchDown.ButtonStyle = FZ_CustomControl.ButtonStyle.Standard
        Me.btnSearchDown.DataIdent = ""
        Me.btnSearchDown.DataType = FZ_CustomControl.DATATYPE.DATATYPE_BOOL
        Me.btnSearchDown.DropDownMenu = Nothing
        Me.btnSearchDown.Icon = CType(resources.GetObject("btnSearchDown.Icon"), System.Drawing.Image)
        Me.btnSearchDown.IconDisabled = CType(resources.GetObject("btnSearchDown.IconDisabled"), System.Drawing.Image)
        Me.btnSearchDown.ImageDisabled = Nothing
        Me.btnSearchDown.ImageEnabledOFF = Nothing
        Me.btnSearchDown.ImageEnabledON = Nothing
        Me.btnSearchDown.Location = New System.Drawing.Point(4, 69)
        Me.btnSearchDown.Name = "btnSearchDown"
        Me.btnSearchDown.RefreshWindow = Nothing
        Me.btnSearchDown.Size = New System.Drawing.Size(40, 40)
        Me.btnSearchDown.StopChangeEvent = True
        Me.btnSearchDown.TabIndex = 14
        Me.btnSearchDown.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSearchDown.TextIdent = ""
        Me.btnSearchDown.TransparentBackground = True
        Me.btnSearchDown.UnitNo = -1
        '
        'tvwItemList
        '
        Me.tvwItemList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tvwItemList.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular)
        Me.tvwItemList.ImageList = Nothing
        Me.tvwItemList.Indent = 19
        Me.tvwItemList.Location = New System.Drawing.Point(10, 36)
        Me.tvwItemList.Name = "tvwItemList"
        Me.tvwItemList.RefreshEnabled = True
        Me.tvwItemList.SelectedImageIndex = -1
        Me.tvwItemList.SelectedNode = Nothing
        Me.tvwItemList.Size = New System.Drawing.Size(234, 275)
        Me.tvwItemList.TabIndex = 44
        '
        'btnMove
        '
        Me.btnMove.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMove.BorderColor = System.Drawing.Color.Empty
        Me.btnMove.ButtonStyle = FZ_CustomControl.ButtonStyle.Standard
        Me.btnMove.DataIdent = ""
        Me.btnMove.DataType = FZ_CustomControl.DATATYPE.DATATYPE_BOOL
        Me.btnMove.DropDownMenu = Nothing
        Me.btnMove.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnMove.Icon = Nothing
        Me.btnMove.IconDisabled = Nothing
        Me.btnMove.ImageDisabled = Nothing
        Me.btnMove.ImageEnabledOFF = Nothing
        Me.btnMove.ImageEnabledON = Nothing
        Me.btnMove.Location = New System.Drawing.Point(149, 363)
        Me.btnMove.Name = "btnMove"
        Me.btnMove.RefreshWindow = Nothing
        Me.btnMove.Size = New System.Drawing.Size(40, 40)
        Me.btnMove.StopChangeEvent = True
        Me.btnMove.TabIndex = 45
        Me.btnMove.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMove.TextIdent = ""
        Me.btnMove.TransparentBackground = True
        Me.btnMove.UnitNo = -1
        '
        'btnNewFolder
        '
        Me.btnNewFolder.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNewFolder.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnNewFolder.ButtonStyle = FZ_CustomControl.ButtonStyle.Standard
        Me.btnNewFolder.DataIdent = ""
        Me.btnNewFolder.DataType = FZ_CustomControl.DATATYPE.DATATYPE_BOOL
        Me.btnNewFolder.DropDownMenu = Nothing
        Me.btnNewFolder.Icon = CType(resources.GetObject("btnNewFolder.Icon"), System.Drawing.Image)
        Me.btnNewFolder.IconDisabled = CType(resources.GetObject("btnNewFolder.IconDisabled"), System.Drawing.Image)
        Me.btnNewFolder.ImageDisabled = Nothing
        Me.btnNewFolder.ImageEnabledOFF = Nothing
        Me.btnNewFolder.ImageEnabledON = Nothing
        Me.btnNewFolder.Location = New System.Drawing.Point(10, 409)
        Me.btnNewFolder.Name = "btnNewFolder"
        Me.btnNewFolder.RefreshWindow = Nothing
        Me.btnNewFolder.Size = New System.Drawing.Size(40, 40)
        Me.btnNewFolder.StopChangeEvent = True
        Me.btnNewFolder.TabIndex = 12
        Me.btnNewFolder.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnNewFolder.TextIdent = ""
        Me.btnNewFolder.TransparentBackground = True
        Me.btnNewFolder.UnitNo = -1
        '
        'btnLoad
        '
        Me.btnLoad.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLoad.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnLoad.ButtonStyle = FZ_CustomControl.ButtonStyle.Standard
        Me.btnLoad.DataIdent = ""
        Me.btnLoad.DataType = FZ_CustomControl.DATATYPE.DATATYPE_BOOL
        Me.btnLoad.DropDownMenu = Nothing
        Me.btnLoad.Icon = CType(resources.GetObject("btnLoad.Icon"), System.Drawing.Image)
        Me.btnLoad.IconDisabled = CType(resources.GetObject("btnLoad.IconDisabled"), System.Drawing.Image)
        Me.btnLoad.ImageDisabled = Nothing
        Me.btnLoad.ImageEnabledOFF = Nothing
        Me.btnLoad.ImageEnabledON = Nothing
        Me.btnLoad.Location = New System.Drawing.Point(103, 409)
        Me.btnLoad.Name = "btnLoad"
        Me.btnLoad.RefreshWindow = Nothing
        Me.btnLoad.Size = New System.Drawing.Size(40, 40)
        Me.btnLoad.StopChangeEvent = True
        Me.btnLoad.TabIndex = 11
        Me.btnLoad.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnLoad.TextIdent = ""
        Me.btnLoad.TransparentBackground = True
        Me.btnLoad.UnitNo = -1
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnSave.ButtonStyle = FZ_CustomControl.ButtonStyle.Standard
        Me.btnSave.DataIdent = ""
        Me.btnSave.DataType = FZ_CustomControl.DATATYPE.DATATYPE_BOOL
        Me.btnSave.DropDownMenu = Nothing
        Me.btnSave.Icon = CType(resources.GetObject("btnSave.Icon"), System.Drawing.Image)
        Me.btnSave.IconDisabled = CType(resources.GetObject("btnSave.IconDisabled"), System.Drawing.Image)
        Me.btnSave.ImageDisabled = Nothing
        Me.btnSave.ImageEnabledOFF = Nothing
        Me.btnSave.ImageEnabledON = Nothing
        Me.btnSave.Location = New System.Drawing.Point(56, 409)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.RefreshWindow = Nothing
        Me.btnSave.Size = New System.Drawing.Size(40, 40)
        Me.btnSave.StopChangeEvent = True
        Me.btnSave.TabIndex = 10
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSave.TextIdent = ""
        Me.btnSave.TransparentBackground = True
        Me.btnSave.UnitNo = -1
        '
        'btnRename
        '
        Me.btnRename.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRename.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnRename.ButtonStyle = FZ_CustomControl.ButtonStyle.Standard
        Me.btnRename.DataIdent = ""
        Me.btnRename.DataType = FZ_CustomControl.DATATYPE.DATATYPE_BOOL
        Me.btnRename.DropDownMenu = Nothing
        Me.btnRename.Icon = CType(resources.GetObject("btnRename.Icon"), System.Drawing.Image)
        Me.btnRename.IconDisabled = CType(resources.GetObject("btnRename.IconDisabled"), System.Drawing.Image)
        Me.btnRename.ImageDisabled = Nothing
        Me.btnRename.ImageEnabledOFF = Nothing
        Me.btnRename.ImageEnabledON = Nothing
        Me.btnRename.Location = New System.Drawing.Point(56, 363)
        Me.btnRename.Name = "btnRename"
        Me.btnRename.RefreshWindow = Nothing
        Me.btnRename.Size = New System.Drawing.Size(40, 40)
        Me.btnRename.StopChangeEvent = True
        Me.btnRename.TabIndex = 9
        Me.btnRename.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnRename.TextIdent = ""
        Me.btnRename.TransparentBackground = True
        Me.btnRename.UnitNo = -1
        '
        'btnPaste
        '
        Me.btnPaste.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPaste.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnPaste.ButtonStyle = FZ_CustomControl.ButtonStyle.Standard
        Me.btnPaste.DataIdent = ""
        Me.btnPaste.DataType = FZ_CustomControl.DATATYPE.DATATYPE_BOOL
        Me.btnPaste.DropDownMenu = Nothing
        Me.btnPaste.Icon = CType(resources.GetObject("btnPaste.Icon"), System.Drawing.Image)
        Me.btnPaste.IconDisabled = CType(resources.GetObject("btnPaste.IconDisabled"), System.Drawing.Image)
        Me.btnPaste.ImageDisabled = Nothing
        Me.btnPaste.ImageEnabledOFF = Nothing
        Me.btnPaste.ImageEnabledON = Nothing
        Me.btnPaste.Location = New System.Drawing.Point(103, 317)
        Me.btnPaste.Name = "btnPaste"
        Me.btnPaste.RefreshWindow = Nothing
        Me.btnPaste.Size = New System.Drawing.Size(40, 40)
        Me.btnPaste.StopChangeEvent = True
        Me.btnPaste.TabIndex = 8
        Me.btnPaste.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPaste.TextIdent = ""
        Me.btnPaste.TransparentBackground = True
        Me.btnPaste.UnitNo = -1
        '
        'btnCopy
        '
        Me.btnCopy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCopy.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnCopy.ButtonStyle = FZ_CustomControl.ButtonStyle.Standard
        Me.btnCopy.DataIdent = ""
        Me.btnCopy.DataType = FZ_CustomControl.DATATYPE.DATATYPE_BOOL
        Me.btnCopy.DropDownMenu = Nothing
        Me.btnCopy.Icon = CType(resources.GetObject("btnCopy.Icon"), System.Drawing.Image)
        Me.btnCopy.IconDisabled = CType(resources.GetObject("btnCopy.IconDisabled"), System.Drawing.Image)
        Me.btnCopy.ImageDisabled = Nothing
        Me.btnCopy.ImageEnabledOFF = Nothing
        Me.btnCopy.ImageEnabledON = Nothing
        Me.btnCopy.Location = New System.Drawing.Point(57, 317)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.RefreshWindow = Nothing
        Me.btnCopy.Size = New System.Drawing.Size(40, 40)
        Me.btnCopy.StopChangeEvent = True
        Me.btnCopy.TabIndex = 7
        Me.btnCopy.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCopy.TextIdent = ""
        Me.btnCopy.TransparentBackground = True
        Me.btnCopy.UnitNo = -1
        '
        'btnFlowChart
        '
        Me.btnFlowChart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFlowChart.BorderColor = System.Drawing.Color.Empty
        Me.btnFlowChart.ButtonStyle = FZ_CustomControl.ButtonStyle.Standard
        Me.btnFlowChart.DataIdent = ""
        Me.btnFlowChart.DataType = FZ_CustomControl.DATATYPE.DATATYPE_BOOL
        Me.btnFlowChart.DropDownMenu = Nothing
        Me.btnFlowChart.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnFlowChart.Icon = Nothing
        Me.btnFlowChart.IconDisabled = Nothing
        Me.btnFlowChart.ImageDisabled = Nothing
        Me.btnFlowChart.ImageEnabledOFF = Nothing
        Me.btnFlowChart.ImageEnabledON = Nothing
        Me.btnFlowChart.Location = New System.Drawing.Point(853, 650)
        Me.btnFlowChart.Name = "btnFlowChart"
        Me.btnFlowChart.RefreshWindow = Nothing
        Me.btnFlowChart.Size = New System.Drawing.Size(80, 52)
        Me.btnFlowChart.StopChangeEvent = True
        Me.btnFlowChart.TabIndex = 10
        Me.btnFlowChart.Text = "出力"
        Me.btnFlowChart.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnFlowChart.TextIdent = ""
        Me.btnFlowChart.TransparentBackground = True
        Me.btnFlowChart.UnitNo = -1
        '
        'btnAllView
        '
        Me.btnAllView.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAllView.BorderColor = System.Drawing.Color.Empty
        Me.btnAllView.ButtonStyle = FZ_CustomControl.ButtonStyle.Standard
        Me.btnAllView.DataIdent = ""
        Me.btnAllView.DataType = FZ_CustomControl.DATATYPE.DATATYPE_BOOL
        Me.btnAllView.DropDownMenu = Nothing
        Me.btnAllView.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnAllView.Icon = Nothing
        Me.btnAllView.IconDisabled = Nothing
        Me.btnAllView.ImageDisabled = Nothing
        Me.btnAllView.ImageEnabledOFF = Nothing
        Me.btnAllView.ImageEnabledON = Nothing
        Me.btnAllView.Location = New System.Drawing.Point(769, 650)
        Me.btnAllView.Name = "btnAllView"
        Me.btnAllView.RefreshWindow = Nothing
        Me.btnAllView.Size = New System.Drawing.Size(80, 52)
        Me.btnAllView.StopChangeEvent = True
        Me.btnAllView.TabIndex = 11
        Me.btnAllView.Text = "全体表示"
        Me.btnAllView.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAllView.TextIdent = ""
        Me.btnAllView.TransparentBackground = True
        Me.btnAllView.UnitNo = -1
        '
        'ImageList24
        '
        Me.ImageList24.ImageSize = New System.Drawing.Size(24, 24)
        Me.ImageList24.Images.Clear()
        Me.ImageList24.Images.Add(CType(resources.GetObject("resource"), System.Drawing.Image))
        '
        'ContextMenuFlow
        '
        Me.ContextMenuFlow.MenuItems.Add(Me.cmnuRenameUnit)
        Me.ContextMenuFlow.MenuItems.Add(Me.cmnuCopyUnit)
        Me.ContextMenuFlow.MenuItems.Add(Me.cmnuPasteUnit)
        Me.ContextMenuFlow.MenuItems.Add(Me.cmnuDeleteUnit)
        Me.ContextMenuFlow.MenuItems.Add(Me.cmnuInsertFolder)
        Me.ContextMenuFlow.MenuItems.Add(Me.cmnuSaveUnit)
        Me.ContextMenuFlow.MenuItems.Add(Me.cmnuLoadUnit)
        Me.ContextMenuFlow.MenuItems.Add(Me.cmnuDisableUnit)
        '
        'cmnuRenameUnit
        '
        Me.cmnuRenameUnit.Text = "Rename"
        '
        'cmnuCopyUnit
        '
        Me.cmnuCopyUnit.Text = "Copy"
        '
        'cmnuPasteUnit
        '
        Me.cmnuPasteUnit.Text = "Paste"
        '
        'cmnuDeleteUnit
        '
        Me.cmnuDeleteUnit.Text = "Delete"
        '
        'cmnuInsertFolder
        '
        Me.cmnuInsertFolder.Text = "Makefolder"
        '
        'cmnuSaveUnit
        '
        Me.cmnuSaveUnit.Text = "Save"
        '
        'cmnuLoadUnit
        '
        Me.cmnuLoadUnit.Text = "Load"
        '
        'cmnuDisableUnit
        '
        Me.cmnuDisableUnit.Text = "Disable"
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.BorderColor = System.Drawing.Color.Empty
        Me.btnClose.ButtonStyle = FZ_CustomControl.ButtonStyle.Standard
        Me.btnClose.DataIdent = ""
        Me.btnClose.DataType = FZ_CustomControl.DATATYPE.DATATYPE_BOOL
        Me.btnClose.DropDownMenu = Nothing
        Me.btnClose.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnClose.Icon = Nothing
        Me.btnClose.IconDisabled = Nothing
        Me.btnClose.ImageDisabled = Nothing
        Me.btnClose.ImageEnabledOFF = Nothing
        Me.btnClose.ImageEnabledON = Nothing
        Me.btnClose.Location = New System.Drawing.Point(939, 650)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.RefreshWindow = Nothing
        Me.btnClose.Size = New System.Drawing.Size(80, 52)
        Me.btnClose.StopChangeEvent = True
        Me.btnClose.TabIndex = 14
        Me.btnClose.Text = "閉じる"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnClose.TextIdent = ""
        Me.btnClose.TransparentBackground = True
        Me.btnClose.UnitNo = -1
        '
        'ImageWindowS
        '
        Me.ImageWindowS.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ImageWindowS.BackColor = System.Drawing.Color.Black
        Me.ImageWindowS.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular)
        Me.ImageWindowS.Location = New System.Drawing.Point(771, 3)
        Me.ImageWindowS.magnification = -1.0R
        Me.ImageWindowS.Name = "ImageWindowS"
        Me.ImageWindowS.origin = New System.Drawing.Point(0, 0)
        Me.ImageWindowS.Size = New System.Drawing.Size(248, 186)
        Me.ImageWindowS.subNo = 0
        Me.ImageWindowS.TabIndex = 17
        Me.ImageWindowS.throughDisp = False
        Me.ImageWindowS.unitNo = -1
        '
        'TimerScroll
        '
        Me.TimerScroll.Interval = 10
        '
        'scrollBarV
        '
        Me.scrollBarV.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.scrollBarV.LargeChange = 100
        Me.scrollBarV.Location = New System.Drawing.Point(749, 3)
        Me.scrollBarV.Maximum = 1000
        Me.scrollBarV.Name = "scrollBarV"
        Me.scrollBarV.Size = New System.Drawing.Size(17, 710)
        Me.scrollBarV.SmallChange = 10
        Me.scrollBarV.TabIndex = 48
        '
        'scrollBarH
        '
        Me.scrollBarH.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.scrollBarH.LargeChange = 100
        Me.scrollBarH.Location = New System.Drawing.Point(3, 716)
        Me.scrollBarH.Maximum = 1000
        Me.scrollBarH.Name = "scrollBarH"
        Me.scrollBarH.Size = New System.Drawing.Size(743, 17)
        Me.scrollBarH.SmallChange = 10
        Me.scrollBarH.TabIndex = 49
        '
        'ImageListOKNG
        '
        Me.ImageListOKNG.ImageSize = New System.Drawing.Size(22, 22)
        Me.ImageListOKNG.Images.Clear()
        Me.ImageListOKNG.Images.Add(CType(resources.GetObject("OK"), System.Drawing.Image))
        Me.ImageListOKNG.Images.Add(CType(resources.GetObject("NG"), System.Drawing.Image))
        '
        'ImageListMoveEdit
        '
        Me.ImageListMoveEdit.ImageSize = New System.Drawing.Size(42, 42)
        Me.ImageListMoveEdit.Images.Clear()
        Me.ImageListMoveEdit.Images.Add(CType(resources.GetObject("btnEdit_Disabled"), System.Drawing.Image))
        Me.ImageListMoveEdit.Images.Add(CType(resources.GetObject("btnEdit_Enabled"), System.Drawing.Image))
        Me.ImageListMoveEdit.Images.Add(CType(resources.GetObject("btnMove_Disabled"), System.Drawing.Image))
        Me.ImageListMoveEdit.Images.Add(CType(resources.GetObject("btnMove_Enabled"), System.Drawing.Image))
        '
        'FlowViewerForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1022, 743)
        Me.Controls.Add(Me.scrollBarH)
        Me.Controls.Add(Me.scrollBarV)
        Me.Controls.Add(Me.ImageWindowS)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnAllView)
        Me.Controls.Add(Me.gpEditFlow)
        Me.Controls.Add(Me.btnFlowChart)
        Me.Controls.Add(Me.DispPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FlowViewerForm"
        Me.Text = "Flow viewer"
        Me.DispPanel.ResumeLayout(False)
        Me.gpEditFlow.ResumeLayout(False)
        Me.grpSearch.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
