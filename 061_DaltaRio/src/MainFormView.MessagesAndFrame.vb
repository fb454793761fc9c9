' Main form view, one part of a class whose screen is driven by MainFormPresenter. SetMessageText
' fills every caption, tooltip and grid header from MessageMgr resource keys. OnUpdate takes a bit
' mask of update types and calls one OnUpdate_ method for each set bit, passing all of them one
' RefreshManager and then calling Update(True) on it once. OnUpdate_Frame reads the mode and view
' state from Presenter and sets the title, title colours, visible menus, enabled menus, icon size
' and toolbar display styles. Tab changes and menu clicks are passed back to Presenter, and most
' handlers return at once while IsSuspend is true.
Partial Public Class MainFormView
    Inherits AppFrameLib.PanDAView

#Region "Message設定"
    ''' <summary>
    ''' メッセージ設定
    ''' </summary>
    ''' <remarks>
    ''' リソース化したメッセージをフォームにセットする
    ''' </remarks>
    Private Sub SetMessageText()
        ' Each caption comes from a resource key looked up by MessageMgr.GetText. The btn, cmenu,
        ' tmenu and menu items for one command share one key, so changing a key's text renames the
        ' command everywhere it appears.
        menuFile.Text = MessageMgr.GetText("MenuFile")
        menuSaveData.Text = MessageMgr.GetText("menuSaveData")
        menuClose.Text = MessageMgr.GetText("MenuClose")
        menuFlow.Text = MessageMgr.GetText("FlowTitle")
        btnClose.Text = MessageMgr.GetText("MenuClose")
        btnAllMenu.Text = MessageMgr.GetText("MenuDrop")
        menuEdit.Text = MessageMgr.GetText("MaintenanceEdit")
        menuDisplay.Text = MessageMgr.GetText("MenuDisplay")
        menuLargeIcon.Text = MessageMgr.GetText("MenuLargeIcon")
        menuToolStyle.Text = MessageMgr.GetText("MenuStyle")
        menuStyleFlow1.Text = MessageMgr.GetText("MenuToolFlow1")
        menuStyleFlow2.Text = MessageMgr.GetText("MenuToolFlow2")
        menuSceneMaintenance.Text = MessageMgr.GetText("MaintenanceTitle")
        menuRegisterImage.Text = MessageMgr.GetText("RegisteredImage")
        tabProcItem.Text = MessageMgr.GetText("InsertTitle")
        tabScene.Text = MessageMgr.GetText("MaintenanceScene")
        ' The flow tab page uses the same FlowTitle key as menuFlow, so the tab and its menu
        ' always carry the same caption.
        TabPage3.Text = MessageMgr.GetText("FlowTitle")

        'ツールバー
        btnAddFolder.ToolTipText = MessageMgr.GetText("MenuNewFolder")
        ' For each toolbar command the button gets both Text and ToolTipText, while the three menu
        ' items get Text only.
        btnAddFolder.Text = MessageMgr.GetText("MenuNewFolder")
        cmenuAddFolder.Text = MessageMgr.GetText("MenuNewFolder")
        tmenuAddFolder.Text = MessageMgr.GetText("MenuNewFolder")
        menuAddFolder.Text = MessageMgr.GetText("MenuNewFolder")

        btnAddFreeBlock.ToolTipText = MessageMgr.GetText("MenuAddFreeBlock")
        btnAddFreeBlock.Text = MessageMgr.GetText("MenuAddFreeBlock")
        cmenuAddFreeBlock.Text = MessageMgr.GetText("MenuAddFreeBlock")
        tmenuAddFreeBlock.Text = MessageMgr.GetText("MenuAddFreeBlock")
        menuAddFreeBlock.Text = MessageMgr.GetText("MenuAddFreeBlock")

        btnUnitCopy.ToolTipText = MessageMgr.GetText("MenuCopy")
        btnUnitCopy.Text = MessageMgr.GetText("MenuCopy")
        cmenuCopy.Text = MessageMgr.GetText("MenuCopy")
        tmenuCopy.Text = MessageMgr.GetText("MenuCopy")
        menuCopy.Text = MessageMgr.GetText("MenuCopy")

        btnUnitPaste.ToolTipText = MessageMgr.GetText("MenuPaste")
        btnUnitPaste.Text = MessageMgr.GetText("MenuPaste")
        cmenuPaste.Text = MessageMgr.GetText("MenuPaste")
        tmenuPaste.Text = MessageMgr.GetText("MenuPaste")
        menuPaste.Text = MessageMgr.GetText("MenuPaste")

        btnUnitDelete.ToolTipText = MessageMgr.GetText("MenuDelete")
        btnUnitDelete.Text = MessageMgr.GetText("MenuDelete")
        cmenuDelete.Text = MessageMgr.GetText("MenuDelete")
        tmenuDelete.Text = MessageMgr.GetText("MenuDelete")
        menuDelete.Text = MessageMgr.GetText("MenuDelete")

        btnUnitSave.ToolTipText = MessageMgr.GetText("SaveUnit")
        btnUnitSave.Text = MessageMgr.GetText("SaveUnit")
        cmenuSave.Text = MessageMgr.GetText("SaveUnit")
        tmenuSave.Text = MessageMgr.GetText("SaveUnit")
        menuSave.Text = MessageMgr.GetText("SaveUnit")

        btnUnitLoad.ToolTipText = MessageMgr.GetText("LoadUnit")
        btnUnitLoad.Text = MessageMgr.GetText("LoadUnit")
        cmenuLoad.Text = MessageMgr.GetText("LoadUnit")
        tmenuLoad.Text = MessageMgr.GetText("LoadUnit")
        menuLoad.Text = MessageMgr.GetText("LoadUnit")

        btnAreaSet.ToolTipText = MessageMgr.GetText("ShiftAllArea")
        btnAreaSet.Text = MessageMgr.GetText("ShiftAllArea")
        cmenuAreaSet.Text = MessageMgr.GetText("ShiftAllArea")
        tmenuAreaSet.Text = MessageMgr.GetText("ShiftAllArea")
        menuAreaSet.Text = MessageMgr.GetText("ShiftAllArea")

        btnMultiSelect.ToolTipText = MessageMgr.GetText("MenuMultiSelect")
        btnMultiSelect.Text = MessageMgr.GetText("MenuMultiSelect")
        cmenuMulti.Text = MessageMgr.GetText("MenuMultiSelect")
        tmenuMulti.Text = MessageMgr.GetText("MenuMultiSelect")
        menuMulti.Text = MessageMgr.GetText("MenuMultiSelect")

        btnUnitUp.ToolTipText = MessageMgr.GetText("MenuMoveup")
        btnUnitUp.Text = MessageMgr.GetText("MenuMoveup")
        cmenuMoveUp.Text = MessageMgr.GetText("MenuMoveup")
        tmenuMoveUp.Text = MessageMgr.GetText("MenuMoveup")
        menuMoveUp.Text = MessageMgr.GetText("MenuMoveup")

        btnUnitDown.ToolTipText = MessageMgr.GetText("MenuMovedown")
        btnUnitDown.Text = MessageMgr.GetText("MenuMovedown")
        cmenuMoveDown.Text = MessageMgr.GetText("MenuMovedown")
        tmenuMoveDown.Text = MessageMgr.GetText("MenuMovedown")
        menuMoveDown.Text = MessageMgr.GetText("MenuMovedown")

        btnUnitRename.ToolTipText = MessageMgr.GetText("MenuRename")
        btnUnitRename.Text = MessageMgr.GetText("MenuRename")
        cmenuRename.Text = MessageMgr.GetText("MenuRename")
        tmenuRename.Text = MessageMgr.GetText("MenuRename")
        menuRename.Text = MessageMgr.GetText("MenuRename")

        ' The caption is set once here from the MenuUnitDisable key, and nothing in this method
        ' changes it with any unit's state.
        btnUnitEnable.ToolTipText = MessageMgr.GetText("MenuUnitDisable")
        btnUnitEnable.Text = MessageMgr.GetText("MenuUnitDisable")
        cmenuEnable.Text = MessageMgr.GetText("MenuUnitDisable")
        tmenuEnable.Text = MessageMgr.GetText("MenuUnitDisable")
        menuEnable.Text = MessageMgr.GetText("MenuUnitDisable")

        btnUnitSetting.ToolTipText = MessageMgr.GetText("UnitSetting")
        btnUnitSetting.Text = MessageMgr.GetText("UnitSetting")
        cmenuSetting.Text = MessageMgr.GetText("UnitSetting")
        tmenuSetting.Text = MessageMgr.GetText("UnitSetting")
        menuSetting.Text = MessageMgr.GetText("UnitSetting")

        ' The AssignList key labels eleven controls: three buttons, three cmenu items, one tmenu
        ' item and three menu items.
        btnShowLink.ToolTipText = MessageMgr.GetText("AssignList")
        btnShowLink.Text = MessageMgr.GetText("AssignList")
        btnShowLink2.ToolTipText = MessageMgr.GetText("AssignList")
        btnShowLink2.Text = MessageMgr.GetText("AssignList")
        btnShowLink3.ToolTipText = MessageMgr.GetText("AssignList")
        btnShowLink3.Text = MessageMgr.GetText("AssignList")
        cmenuShowLink.Text = MessageMgr.GetText("AssignList")
        cmenuShowLink1.Text = MessageMgr.GetText("AssignList")
        cmenuShowLink2.Text = MessageMgr.GetText("AssignList")
        tmenuShowLink.Text = MessageMgr.GetText("AssignList")
        menuShowLink.Text = MessageMgr.GetText("AssignList")
        menuShowLink1.Text = MessageMgr.GetText("AssignList")
        menuShowLink2.Text = MessageMgr.GetText("AssignList")

        btnCleanup.Text = MessageMgr.GetText("VarCheck")
        btnCleanup.ToolTipText = MessageMgr.GetText("VarCheck")
        cmenuCleanup.Text = MessageMgr.GetText("VarCheck")
        tmenuCleanup.Text = MessageMgr.GetText("VarCheck")
        menuCleanup.Text = MessageMgr.GetText("VarCheck")

        btnFlowDiagram.Text = MessageMgr.GetText("MenuFlowView")
        btnFlowDiagram.ToolTipText = MessageMgr.GetText("MenuFlowView")


        ' toolUnitEdit uses the same UnitSetting key as btnUnitSetting, and toolUnitEditOld uses
        ' its own UnitSettingOld key.
        toolUnitEditBase.Text = MessageMgr.GetText("MenuProperty")
        toolUnitEditBase.ToolTipText = MessageMgr.GetText("MenuProperty")
        toolUnitEdit.Text = MessageMgr.GetText("UnitSetting")
        toolUnitEdit.ToolTipText = MessageMgr.GetText("UnitSetting")
        toolUnitEditOld.Text = MessageMgr.GetText("UnitSettingOld")
        toolUnitEditOld.ToolTipText = MessageMgr.GetText("UnitSettingOld")
        toolUnitAvailability.Text = MessageMgr.GetText("UnitAvailabilityTitle")
        toolUnitAvailability.ToolTipText = MessageMgr.GetText("UnitAvailabilityTitle")
        ' These hide-mode items are captioned here in every mode, but OnUpdate_Frame shows them
        ' only in Template mode.
        btnUnitHideMode.Text = MessageMgr.GetText("grpEditDisplay")
        btnUnitHideMode.ToolTipText = MessageMgr.GetText("grpEditDisplay")
        menuUnitHideMode.Text = MessageMgr.GetText("grpEditDisplay")
        menuUnitHideMode.ToolTipText = MessageMgr.GetText("grpEditDisplay")
        tmenuUnitHideMode.Text = MessageMgr.GetText("grpEditDisplay")
        tmenuUnitHideMode.ToolTipText = MessageMgr.GetText("grpEditDisplay")
        cmenuUnitHideMode.Text = MessageMgr.GetText("grpEditDisplay")
        cmenuUnitHideMode.ToolTipText = MessageMgr.GetText("grpEditDisplay")

        'シーン変数データグリッド
        TabPage1.Text = MessageMgr.GetText("SceneVarTitle")
        ' The scene variable tab (TabPage1), its title label and its menu share the SceneVarTitle
        ' key.
        lblScVarTitle.Text = MessageMgr.GetText("SceneVarTitle")
        menuSceneVariable.Text = MessageMgr.GetText("SceneVarTitle")
        btnScOpen.Text = MessageMgr.GetText("MenuOpen")
        cmenuScOpen.Text = MessageMgr.GetText("MenuOpen")
        menuScOpen.Text = MessageMgr.GetText("MenuOpen")
        btnScSave.Text = MessageMgr.GetText("MenuSave")
        cmenuScSave.Text = MessageMgr.GetText("MenuSave")
        menuScSave.Text = MessageMgr.GetText("MenuSave")
        btnScAdd.Text = MessageMgr.GetText("VarAdd")
        cmenuScAdd.Text = MessageMgr.GetText("VarAdd")
        menuScAdd.Text = MessageMgr.GetText("VarAdd")
        btnScCopy.Text = MessageMgr.GetText("MenuCopy")
        cmenuScCopy.Text = MessageMgr.GetText("MenuCopy")
        menuScCopy.Text = MessageMgr.GetText("MenuCopy")
        btnScRemove.Text = MessageMgr.GetText("MenuDelete")
        cmenuScDelete.Text = MessageMgr.GetText("MenuDelete")
        menuScDelete.Text = MessageMgr.GetText("MenuDelete")
        btnScFilter.Text = MessageMgr.GetText("VarFilter")
        cmenuScFilter.Text = MessageMgr.GetText("VarFilter")
        menuScFilter.Text = MessageMgr.GetText("VarFilter")
        btnScRefresh.Text = MessageMgr.GetText("LinkUnitUpdate")
        cmenuScRefresh.Text = MessageMgr.GetText("LinkUnitUpdate")
        menuScRefresh.Text = MessageMgr.GetText("LinkUnitUpdate")

        ' The scene grid headers use the same six keys as the system grid headers below, so both
        ' grids show identical column titles.
        colScName.HeaderText = MessageMgr.GetText("VarName")
        colScType.HeaderText = MessageMgr.GetText("VarType")
        colScElement.HeaderText = MessageMgr.GetText("VarElement")
        colScValue.HeaderText = MessageMgr.GetText("ColumnValue")
        colScComment.HeaderText = MessageMgr.GetText("VarComment")
        colScInit.HeaderText = MessageMgr.GetText("VarInit")

        'システム変数データグリッド
        TabPage2.Text = MessageMgr.GetText("SystemvarTitle")
        ' Two Open sets exist, btnSysOpen and btnSysOpen2, and both are captioned MenuOpen.
        ' OnUpdate_Frame shows the first set in Normal mode, the second in Template mode, and
        ' neither in BaseSystemVar mode.
        lblSystemVarTitle.Text = MessageMgr.GetText("SystemvarTitle")
        menuSystemVariable.Text = MessageMgr.GetText("SystemvarTitle")
        btnSysOpen.Text = MessageMgr.GetText("MenuOpen")
        cmenuSysOpen.Text = MessageMgr.GetText("MenuOpen")
        menuSysOpen.Text = MessageMgr.GetText("MenuOpen")
        btnSysOpen2.Text = MessageMgr.GetText("MenuOpen")
        cmenuSysOpen2.Text = MessageMgr.GetText("MenuOpen")
        menuSysOpen2.Text = MessageMgr.GetText("MenuOpen")
        btnSysSave.Text = MessageMgr.GetText("MenuSave")
        cmenuSysSave.Text = MessageMgr.GetText("MenuSave")
        menuSysSave.Text = MessageMgr.GetText("MenuSave")
        btnSysAdd.Text = MessageMgr.GetText("VarAdd")
        cmenuSysAdd.Text = MessageMgr.GetText("VarAdd")
        menuSysAdd.Text = MessageMgr.GetText("VarAdd")
        btnSysCopy.Text = MessageMgr.GetText("MenuCopy")
        cmenuSysCopy.Text = MessageMgr.GetText("MenuCopy")
        menuSysCopy.Text = MessageMgr.GetText("MenuCopy")
        btnSysRemove.Text = MessageMgr.GetText("MenuDelete")
        cmenuSysDelete.Text = MessageMgr.GetText("MenuDelete")
        menuSysDelete.Text = MessageMgr.GetText("MenuDelete")
        btnSysFilter.Text = MessageMgr.GetText("VarFilter")
        cmenuSysFilter.Text = MessageMgr.GetText("VarFilter")
        menuSysFilter.Text = MessageMgr.GetText("VarFilter")
        btnSysRefresh.Text = MessageMgr.GetText("LinkUnitUpdate")
        cmenuSysRefresh.Text = MessageMgr.GetText("LinkUnitUpdate")
        menuSysRefresh.Text = MessageMgr.GetText("LinkUnitUpdate")
        ' The menuBaseSystemVar key also labels menuBaseSystemVariable further down.
        btnSysLoadBase.Text = MessageMgr.GetText("menuBaseSystemVar")
        btnSysLoadBase.ToolTipText = MessageMgr.GetText("menuBaseSystemVar")
        menuSysLoadBase.Text = MessageMgr.GetText("menuBaseSystemVar")
        menuSysLoadBase.ToolTipText = MessageMgr.GetText("menuBaseSystemVar")
        cmenuSysLoadBase.Text = MessageMgr.GetText("menuBaseSystemVar")
        cmenuSysLoadBase.ToolTipText = MessageMgr.GetText("menuBaseSystemVar")

        colSyName.HeaderText = MessageMgr.GetText("VarName")
        colSyType.HeaderText = MessageMgr.GetText("VarType")
        colSyElement.HeaderText = MessageMgr.GetText("VarElement")
        colSyValue.HeaderText = MessageMgr.GetText("ColumnValue")
        colSyComment.HeaderText = MessageMgr.GetText("VarComment")
        colSyInit.HeaderText = MessageMgr.GetText("VarInit")

        ' menuSaveTemplate and menuSaveBaseSysVar share the btnSaveTemplate key, and the two
        ' reload items share menuReloadSceneGroup. In each of the three modes OnUpdate_Frame shows
        ' at most one item of each pair, so the shared captions never appear side by side.
        menuSaveTemplate.Text = MessageMgr.GetText("btnSaveTemplate")
        menuSceneGroupReload.Text = MessageMgr.GetText("menuReloadSceneGroup")
        menuBaseData.Text = MessageMgr.GetText("menuBaseData")
        menuSceneTemplate.Text = MessageMgr.GetText("menuSceneTemplate")
        menuBaseSystemVariable.Text = MessageMgr.GetText("menuBaseSystemVar")

        menuSaveBaseSysVar.Text = MessageMgr.GetText("btnSaveTemplate")
        menuBaseSystemVarReload.Text = MessageMgr.GetText("menuReloadSceneGroup")

        menuMacroLibrary.Text = MessageMgr.GetText("menuMacroLibrary")

        menuLayoutGallery.Text = MessageMgr.GetText("menuLayoutGallery")
        menuDialogGallery.Text = MessageMgr.GetText("menuDialogGallery")

        ' Scene info sets both Text and ToolTipText on all four of its items, menu items included,
        ' unlike most commands above.
        btnSceneInfo.Text = MessageMgr.GetText("sceneInfoTitle")
        btnSceneInfo.ToolTipText = MessageMgr.GetText("sceneInfoTitle")
        menuSceneInfo.Text = MessageMgr.GetText("sceneInfoTitle")
        menuSceneInfo.ToolTipText = MessageMgr.GetText("sceneInfoTitle")
        tmenuSceneInfo.Text = MessageMgr.GetText("sceneInfoTitle")
        tmenuSceneInfo.ToolTipText = MessageMgr.GetText("sceneInfoTitle")
        cmenuSceneInfo.Text = MessageMgr.GetText("sceneInfoTitle")
        cmenuSceneInfo.ToolTipText = MessageMgr.GetText("sceneInfoTitle")

    End Sub
#End Region

#Region "Presenter"
    ''' <summary>Presenter</summary>
    Private ReadOnly Property Presenter() As MainFormPresenter
        Get
            ' Returns m_presenter, which this file reads but never assigns. Every handler and
            ' update method here that reads or changes state goes through this property.
            Return m_presenter
        End Get
    End Property
#End Region

#Region "Event"
#Region "View更新イベント"
    ''' <summary>
    ''' View更新を行う
    ''' </summary>
    Public Overrides Sub OnUpdate(ByVal sender As Object, ByVal type As Integer)
        ' The type argument is a bit mask, and each set bit picks one screen area to update. For
        ' example, SceneVarList Or SceneVarTool refreshes the scene variable list and its toolbar
        ' but not the scene variable rows (SceneRowUpdate). Any bit with no test here is ignored.
        Dim refreshMgr As New RefreshManager

        'フロー画面更新
        If ((type And MainFormPresenter.UPDATE_TYPE.FlowList) <> 0) Then
            ' FlowList is tested before FlowSelect, so when both are set, the list is updated before
            ' the selection is applied to it.
            OnUpdate_FlowList(refreshMgr)
        End If
        ' FlowSelect is applied after FlowList, so when both bits are set the selection lands on
        ' the rebuilt list.
        If ((type And MainFormPresenter.UPDATE_TYPE.FlowSelect) <> 0) Then
            OnUpdate_FlowSelect(refreshMgr)
        End If
        ' The UnitPropertyValue bit is the one that triggers OnUpdate_UnitMeasureTime.
        If ((type And MainFormPresenter.UPDATE_TYPE.UnitPropertyValue) <> 0) Then
            OnUpdate_UnitMeasureTime(refreshMgr)
        End If

        'ツールメニュー
        If ((type And MainFormPresenter.UPDATE_TYPE.ToolMenu) <> 0) Then
            ' ToolMenu runs after the flow updates and before the variable grids.
            OnUpdate_ToolMenu(refreshMgr)
        End If

        'シーン変数画面更新
        If ((type And MainFormPresenter.UPDATE_TYPE.SceneVarList) <> 0) Then
            ' For scene variables the order is list, then rows, then toolbar. When all three bits
            ' are set, the list is rebuilt before rows are added or removed, and the toolbar state
            ' is worked out last.
            OnUpdate_SceneVarList(refreshMgr)
        End If
        '動的行追加、削除
        If ((type And MainFormPresenter.UPDATE_TYPE.SceneRowUpdate) <> 0) Then
            OnUpdate_SceneRow(refreshMgr)
        End If
        If ((type And MainFormPresenter.UPDATE_TYPE.SceneVarTool) <> 0) Then
            OnUpdate_SceneVarTool(refreshMgr)
        End If

        'システム変数画面更新
        If ((type And MainFormPresenter.UPDATE_TYPE.SystemVarList) <> 0) Then
            ' System variables use a different order: list, then toolbar, then rows. With
            ' SystemVarTool and SystemRowUpdate both set, the toolbar is updated before the rows
            ' change.
            OnUpdate_SystemVarList(refreshMgr)
        End If
        If ((type And MainFormPresenter.UPDATE_TYPE.SystemVarTool) <> 0) Then
            OnUpdate_SystemVarTool(refreshMgr)
        End If
        '動的行追加、削除
        If ((type And MainFormPresenter.UPDATE_TYPE.SystemRowUpdate) <> 0) Then
            OnUpdate_SystemRow(refreshMgr)
        End If

        'メインフォームのタイトル・ラベルの色＆メニューの表示制御
        If ((type And MainFormPresenter.UPDATE_TYPE.Frame) <> 0) Then
            ' Frame runs after the list updates and before the side windows. OnUpdate_Frame
            ' selects the tab page, and OnUpdate_SideWindow then opens or closes the side windows.
            OnUpdate_Frame(refreshMgr)
        End If
        'サイドウィンドウの開閉制御
        If ((type And MainFormPresenter.UPDATE_TYPE.SideWindow) <> 0) Then
            OnUpdate_SideWindow(refreshMgr)
        End If
        '単位エディタ（パラメータエリア）
        If ((type And MainFormPresenter.UPDATE_TYPE.ParamArea) <> 0) Then
            ' ParamArea is the last area. Bits with no test here, and a mask of zero, leave the
            ' view unchanged apart from the final refresh and collection.
            OnUpdate_ParamArea(refreshMgr)
        End If

        ' Every area method received this same manager, and Update(True) runs once after all of
        ' them. OnUpdate_Frame and OnUpdate_SideWindow take the manager but do not use it.
        refreshMgr.Update(True)
        refreshMgr = Nothing

        ' A full garbage collection is forced on every update, and WaitForPendingFinalizers blocks
        ' the UI thread until all queued finalizers have run.
        System.GC.Collect()
        System.GC.WaitForPendingFinalizers()
    End Sub
#End Region

    ''' <summary>
    ''' Runs when m_optionEvent raises OptionEvent and forwards the integer parameter to the
    ''' matching Presenter method.
    ''' </summary>
    Private Sub m_optionEvent_OptionEvent(ByVal eventNo As Integer, ByVal parameter As Integer) Handles m_optionEvent.OptionEvent
        ' Only EVENTNO_END_SETUPUNIT and EVENTNO_IXVANOR_ADDSCENE are handled. Any other eventNo is
        ' dropped, and the parameter is passed through unchanged.
        If (eventNo = EVENTNO_END_SETUPUNIT) Then
            ' For EVENTNO_END_SETUPUNIT the parameter goes to Presenter.EndSetupUnit.
            Presenter.EndSetupUnit(parameter)
        ElseIf (eventNo = EVENTNO_IXVANOR_ADDSCENE) Then
            Presenter.ReceiveSceneAddedEvent(parameter)
        End If
    End Sub

    ''' <summary>Frame更新</summary>
    Public Sub OnUpdate_Frame(ByVal refreshMgr As RefreshManager)
        'メインフレーム視認用カラー
        Select Case Presenter.Mode
            ' Normal mode title: the Title text followed by the line number. For example, LineNo 2
            ' gives the Title text plus " (Line2)". This branch sets only the items listed in it.
            ' It leaves menuEdit, menuDisplay, menuFlow, the variable menus, side-window
            ' visibility and the grid ReadOnly flags as they are.
            Case Program.Mode.Normal
                Me.Text = MessageMgr.GetText("Title") + String.Format(" (Line{0})", Presenter.LineNo)
                popLeftSideWindow.TitleBackColor = ViewCommon.COLOR_TITLE_NORMAL
                popRightSideWindow.TitleBackColor = ViewCommon.COLOR_TITLE_NORMAL
                lblFlowTitle.BackColor = ViewCommon.COLOR_TITLE_NORMAL
                lblUnitParam.BackColor = ViewCommon.COLOR_TITLE_NORMAL
                lblScVarTitle.BackColor = ViewCommon.COLOR_TITLE_NORMAL
                lblSystemVarTitle.BackColor = ViewCommon.COLOR_TITLE_NORMAL
                ' Only the scene-group reload and Save Data are offered in this mode; template
                ' saving, base system variable reload and base system variable saving are hidden.
                menuSceneGroupReload.Visible = True
                menuSaveTemplate.Visible = False
                menuBaseSystemVarReload.Visible = False
                menuSaveBaseSysVar.Visible = False
                menuSaveData.Visible = True
                toolUnitAvailability.Visible = False

                'フロー制御ツールバー
                btnAddFreeBlock.Visible = False
                cmenuAddFreeBlock.Visible = False
                tmenuAddFreeBlock.Visible = False
                menuAddFreeBlock.Visible = False

                'フィルター
                btnUnitHideMode.Visible = False
                menuUnitHideMode.Visible = False
                tmenuUnitHideMode.Visible = False
                cmenuUnitHideMode.Visible = False

                'システム変数画面ツールバー・メニュー
                btnSysOpen2.Visible = False
                menuSysOpen2.Visible = False
                cmenuSysOpen2.Visible = False

                btnSysOpen.Visible = True
                menuSysOpen.Visible = True
                cmenuSysOpen.Visible = True

                btnSysSave.Visible = True
                menuSysSave.Visible = True
                cmenuSysSave.Visible = True
            Case Program.Mode.Template
                ' Template mode title: the TemplateModeTitle text plus the template name in
                ' brackets, without its extension.
                Me.Text = MessageMgr.GetText("TemplateModeTitle") + String.Format(" ({0})", Presenter.TemplateNameWithoutExtension)
                popLeftSideWindow.TitleBackColor = ViewCommon.COLOR_TITLE_TEMPLATE
                popRightSideWindow.TitleBackColor = ViewCommon.COLOR_TITLE_TEMPLATE
                lblFlowTitle.BackColor = ViewCommon.COLOR_TITLE_TEMPLATE
                lblUnitParam.BackColor = ViewCommon.COLOR_TITLE_TEMPLATE
                lblScVarTitle.BackColor = ViewCommon.COLOR_TITLE_TEMPLATE
                lblSystemVarTitle.BackColor = ViewCommon.COLOR_TITLE_TEMPLATE
                menuSceneGroupReload.Visible = True
                menuSaveTemplate.Visible = True
                menuBaseSystemVarReload.Visible = False
                menuSaveBaseSysVar.Visible = False
                ' The left side window and the top-level Edit, Display, Flow, variable and
                ' base-data menus are hidden. As a result, only the File menu items set in this
                ' branch remain in the menu bar.
                popLeftSideWindow.Visible = False
                menuEdit.Visible = False
                menuDisplay.Visible = False
                menuFlow.Visible = False
                menuSceneVariable.Visible = False
                menuSystemVariable.Visible = False
                menuBaseData.Visible = False
                menuSaveData.Visible = False
                toolUnitAvailability.Visible = False

                'フロー制御ツールバー
                btnAddFreeBlock.Visible = True
                cmenuAddFreeBlock.Visible = True
                tmenuAddFreeBlock.Visible = True
                menuAddFreeBlock.Visible = True

                'フィルター
                btnUnitHideMode.Visible = True
                menuUnitHideMode.Visible = True
                tmenuUnitHideMode.Visible = True
                cmenuUnitHideMode.Visible = True

                'システム変数画面ツールバー・メニュー
                For Each item As ToolStripItem In toolSysVar.Items
                    item.Visible = False
                Next
                btnSysOpen2.Visible = True
                For Each item As ToolStripItem In menuSystemVariable.DropDownItems
                    item.Visible = False
                Next
                menuSysOpen2.Visible = True

                For Each item As ToolStripItem In cmenuSystemVar.Items
                    item.Visible = False
                Next
                cmenuSysOpen2.Visible = True

                ' Name, Init, Value and Comment become read-only. Type and Element columns are not
                ' touched here.
                colSyName.ReadOnly = True
                colSyInit.ReadOnly = True
                colSyValue.ReadOnly = True
                colSyComment.ReadOnly = True

            Case Program.Mode.BaseSystemVar
                ' BaseSystemVar mode title: the BaseSysVarModeTitle text plus the file name
                ' without its extension. This branch recolours only the four labels, not the
                ' side-window titles, because both side windows are hidden.
                Me.Text = MessageMgr.GetText("BaseSysVarModeTitle") + String.Format(" ({0})", Presenter.BaseSystemVarNameWithoutExtension)
                lblFlowTitle.BackColor = ViewCommon.COLOR_TITLE_BASESYSTEM
                lblUnitParam.BackColor = ViewCommon.COLOR_TITLE_BASESYSTEM
                lblScVarTitle.BackColor = ViewCommon.COLOR_TITLE_BASESYSTEM
                lblSystemVarTitle.BackColor = ViewCommon.COLOR_TITLE_BASESYSTEM
                menuSceneGroupReload.Visible = False
                menuSaveTemplate.Visible = False
                menuBaseSystemVarReload.Visible = True
                menuSaveBaseSysVar.Visible = True
                popLeftSideWindow.Visible = False
                popRightSideWindow.Visible = False
                menuEdit.Visible = False
                menuDisplay.Visible = False
                menuFlow.Visible = False
                menuSceneVariable.Visible = False
                menuSystemVariable.Visible = False
                menuBaseData.Visible = False

                ' Only menuShowLink2 and cmenuShowLink2 are hidden; btnShowLink3, tmenuShowLink
                ' and the other link items keep their visibility.
                menuShowLink2.Visible = False
                cmenuShowLink2.Visible = False

                menuSaveData.Visible = False
                '追加（システム変数画面制御ボタン）
                btnSysOpen2.Visible = False
                menuSysOpen2.Visible = False
                cmenuSysOpen2.Visible = False
                btnSysOpen.Visible = False
                menuSysOpen.Visible = False
                cmenuSysOpen.Visible = False
                btnSysSave.Visible = False
                menuSysSave.Visible = False
                cmenuSysSave.Visible = False

                ' The scene variable and flow pages are removed, leaving the system variable page.
                ' The Contains checks let repeated Frame updates in this mode skip pages that are
                ' already gone. After removal, the SelectedTabPage setter can no longer switch to
                ' Flow or SceneVar.
                If TabControl1.TabPages.Contains(TabPage1) Then
                    TabControl1.TabPages.Remove(TabPage1)
                End If
                If TabControl1.TabPages.Contains(TabPage3) Then
                    TabControl1.TabPages.Remove(TabPage3)
                End If
                ' Under Mono the page that takes over from a removed selected page stays hidden.
                CType(TabControl1.SelectedTab, Control).Visible = True
        End Select

        ' The whole File menu is disabled while Presenter reports a unit being edited.
        menuFile.Enabled = Not Presenter.IsUnitEditing

        ' menuBaseData is hidden after the mode switch in every case, including modes that the
        ' Select above does not list.
        menuBaseData.Visible = False

        ' Pushes the presenter's page into the tab control. An actual tab change raises
        ' TabControl1_SelectedIndexChanged, which writes the page back to Presenter unless
        ' IsSuspend is true.
        SelectedTabPage = Presenter.SelectedTabPage
        ' The menus follow Presenter's page value rather than the tab actually shown. Only the
        ' menu matching that page can be enabled. A variable menu is also disabled while its edit
        ' mode flag is set.
        Select Case Presenter.SelectedTabPage
            Case MainFormPresenter.Page.Flow
                menuFlow.Enabled = True
                menuSceneVariable.Enabled = False
                menuSystemVariable.Enabled = False
                ' Focus moves to ufwFlow only for the Flow page; the variable pages leave
                ' ActiveControl unchanged.
                ActiveControl = ufwFlow
            Case MainFormPresenter.Page.SceneVar
                menuFlow.Enabled = False
                If Presenter.ScVariableEditMode Then
                    menuSceneVariable.Enabled = False
                Else
                    menuSceneVariable.Enabled = True
                End If
                menuSystemVariable.Enabled = False
            Case MainFormPresenter.Page.SystemVar
                menuFlow.Enabled = False
                menuSceneVariable.Enabled = False
                If Presenter.SysVariableEditMode Then
                    menuSystemVariable.Enabled = False
                Else
                    menuSystemVariable.Enabled = True
                End If
        End Select

        ' Checked mirrors the presenter's icon mode. This is how menuLargeIcon_Click's change to
        ' ToolStripIconMode shows up on the menu.
        menuLargeIcon.Checked = (Presenter.ToolStripIconMode = MainFormPresenter.IconStyle.Large)

        Dim imageSize As System.Drawing.Size = Presenter.ToolStripImageSize

        ' toolFlow1 stands for all five toolbars: if its scaling size already matches, none of
        ' them is resized. The five toolbars therefore always change size together.
        If toolFlow1.ImageScalingSize <> imageSize Then
            toolFlow1.SetIconImageSize(imageSize)
            toolFlow2.SetIconImageSize(imageSize)
            toolUnitParam.SetIconImageSize(imageSize)
            toolScVar.SetIconImageSize(imageSize)
            toolSysVar.SetIconImageSize(imageSize)
        End If

        ' The form size is owned by Presenter, and the form is resized only when the two differ.
        If Me.Size <> Presenter.Size Then
            Me.Size = Presenter.Size
        End If

        'ツールメニュー
        Dim style1 As ToolStripItemDisplayStyle = ToolStripItemDisplayStyle.Image
        If Presenter.ToolStripImageText1 = True Then
            style1 = ToolStripItemDisplayStyle.ImageAndText
        End If
        menuStyleFlow1.Checked = Presenter.ToolStripImageText1

        For Each item As ToolStripItem In toolFlow1.Items
            item.DisplayStyle = style1
        Next

        ' toolFlow2 has its own flag, ToolStripImageText2, so the two flow toolbars can show
        ' different styles.
        Dim style2 As ToolStripItemDisplayStyle = ToolStripItemDisplayStyle.Image
        If Presenter.ToolStripImageText2 = True Then
            style2 = ToolStripItemDisplayStyle.ImageAndText
        End If
        menuStyleFlow2.Checked = Presenter.ToolStripImageText2

        For Each item As ToolStripItem In toolFlow2.Items
            item.DisplayStyle = style2
        Next
    End Sub

    ''' <summary>サイドウィンドウの開閉</summary>
    Public Sub OnUpdate_SideWindow(ByVal refreshMgr As RefreshManager)
        ' IsOpen is assigned only when it differs from Presenter's value, so an unchanged window
        ' is never reopened or reclosed. CanOpen is assigned on every call.
        If popRightSideWindow.IsOpen <> Presenter.RightSideWindowOpened Then
            popRightSideWindow.IsOpen = Presenter.RightSideWindowOpened
        End If
        If popLeftSideWindow.IsOpen <> Presenter.LeftSideWindowOpened Then
            popLeftSideWindow.IsOpen = Presenter.LeftSideWindowOpened
        End If
        popRightSideWindow.CanOpen = Presenter.RightSideWindowCanOpen
        popLeftSideWindow.CanOpen = Presenter.LeftSideWindowCanOpen
    End Sub

    'ボトムパネル再描画
    Private Sub pnlBottom_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pnlBottom.Resize
        ' Invalidating on every resize repaints the whole panel, not only the area newly exposed
        ' by the resize.
        pnlBottom.Invalidate()
    End Sub

#Region "タブ画面切り替え"
    ''' <summary>
    ''' Maps the selected tab to a Page value. TabPage1 gives SceneVar, TabPage2 gives SystemVar,
    ''' and anything else, including TabPage3 or no selection, gives Flow.
    ''' </summary>
    Private Property SelectedTabPage() As MainFormPresenter.Page
        Get
            If (TabControl1.SelectedTab Is TabPage1) Then
                Return MainFormPresenter.Page.SceneVar
            ElseIf (TabControl1.SelectedTab Is TabPage2) Then
                Return MainFormPresenter.Page.SystemVar
            End If
            Return MainFormPresenter.Page.Flow
        End Get

        Set(ByVal value As MainFormPresenter.Page)
            ' Setting the page already shown returns at once, so no SelectedIndexChanged is
            ' raised. The comparison uses the getter, so with no selection a Flow request is also
            ' treated as already shown.
            If (value = SelectedTabPage) Then
                Return
            End If

            ' Each case selects its tab only if the page is still in the control. When
            ' BaseSystemVar mode has removed the page, the request is dropped and the getter keeps
            ' reporting the current tab.
            Select Case (value)
                Case MainFormPresenter.Page.Flow
                    If (TabControl1.TabPages.Contains(TabPage3)) Then
                        TabControl1.SelectedTab = TabPage3
                    End If
                Case MainFormPresenter.Page.SceneVar
                    If (TabControl1.TabPages.Contains(TabPage1)) Then
                        TabControl1.SelectedTab = TabPage1
                    End If
                Case MainFormPresenter.Page.SystemVar
                    If (TabControl1.TabPages.Contains(TabPage2)) Then
                        TabControl1.SelectedTab = TabPage2
                    End If
            End Select
        End Set
    End Property

    'タブ切り替え
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged

        ' While IsSuspend is true, tab changes are not reported to Presenter. This covers changes
        ' made by OnUpdate_Frame itself, so suspending during a view update keeps the presenter
        ' value from being rewritten.
        If (IsSuspend) Then
            Return
        End If

        ' The selected tab is mapped to its Page value through SelectedTabPage, so the tab order
        ' in TabControl1 does not have to line up with the values of the Page enumeration.
        Presenter.SelectedTabPage = SelectedTabPage
    End Sub
#End Region

    'FormClose
    Private Sub Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click, menuClose.Click
        ' btnClose and menuClose share this handler and close the form without going through
        ' Presenter.
        Me.Close()
    End Sub

    ''' <summary>シーン管理メニュー</summary>
    Private Sub menuChangeScene_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuSceneMaintenance.Click

        If (IsSuspend) Then
            Return
        End If

        ' Unlike the view settings below, this opens a separate screen through Presenter and
        ' changes nothing on this form directly.
        Presenter.ShowSceneMaintenance()
    End Sub

    ''' <summary>登録済み画像管理メニュー（通常モードのみ表示）</summary>
    Private Sub menuRegisterImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuRegisterImage.Click

        If (IsSuspend) Then
            Return
        End If

        Presenter.ShowRegisterImageManager()
    End Sub

    ''' <summary>
    ''' ツールバー：大きいアイコン（編集メニュー）
    ''' </summary>
    Private Sub menuLargeIcon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuLargeIcon.Click
        If (IsSuspend) Then
            Return
        End If

        ' Reads Checked as it stands when Click runs: True maps to Large and False to Small.
        ' OnUpdate_Frame later sets Checked back from ToolStripIconMode.
        If (menuLargeIcon.Checked) Then
            Presenter.ToolStripIconMode = MainFormPresenter.IconStyle.Large
        Else
            Presenter.ToolStripIconMode = MainFormPresenter.IconStyle.Small
        End If
    End Sub

    ''' <summary>
    ''' ツールメニュー：アイコンとテキスト
    ''' </summary>
    Private Sub menuStyleFlow1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuStyleFlow1.Click
        If (IsSuspend) Then
            Return
        End If

        ' Toggles the presenter's flag instead of reading menuStyleFlow1.Checked. OnUpdate_Frame
        ' then sets Checked and the toolFlow1 display style from the new flag value.
        Presenter.ToolStripImageText1 = Not Presenter.ToolStripImageText1
    End Sub

#End Region

End Class
