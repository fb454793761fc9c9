' Handles mouse interaction with the flow panel and the item tree, and draws the connector lines
' between units. PointToUnitNo turns a panel point into an index in m_AllUnitList by treating
' units as 160-pixel-wide boxes shifted by the hand-scroll offset posMoveX/posMoveY; the drop
' handlers and Panel_MouseDown rely on it. A drag from the tree runs MouseDown, MouseMove and
' MouseUp on tvwItemList with treeFlg set. A drag inside the flow runs the pbFlowView handlers
' with dragFlg set, and a drag on empty space uses movFlg for a rubber-band frame; these paths
' share displayPic, mousePic, offSize and startPoint. A drop is checked by a destination check
' whose negative codes cancel or warn, then the list is edited, SetAllUnitList rebuilds it and
' SetFlowStatus refreshes the view. AddConnecter and DrawLineAndArrow draw each connector as a
' clipped polyline that ends in an arrow.
Option Strict On
Option Explicit On
Imports FZ_PanDASupport
Imports FZ_CustomControl


Partial Public Class FlowViewerForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

    ''' <summary>
    ''' Returns False when the source is a folder, parallelize or parallelize-task unit and the
    ''' destination's UnitNo lies in the source's own span UnitNo..FolderEndNo at a different
    ''' UnitLevel; otherwise it returns True. Example: a folder with UnitNo 5, FolderEndNo 9 and
    ''' level 0 against a destination with UnitNo 7 and level 1 gives False, while the folder itself
    ''' as destination (same level) gives True. Both arguments are indices into m_AllUnitList.
    ''' </summary>
    Private Function ChkPasteToChild(ByVal m_SrcNo As Integer, ByVal m_DstNo As Integer) As Boolean
        Dim srcUnit As Unit_Base = m_AllUnitList.Item(m_SrcNo)
        Dim dstUnit As Unit_Base = m_AllUnitList.Item(m_DstNo)
        'UnitTypeがFolder,Parallelize,ParallelizeTaskの場合に、フォルダー内のユニットにドラッグスキップでない場合falseを返す
        If ((srcUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_FOLDER) Or (srcUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZE) Or _
            (srcUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZETASK)) Then
            ' Both ends of the span are inclusive.
            For iCount As Integer = srcUnit.UnitNo To srcUnit.FolderEndNo
                If ((dstUnit.UnitNo = iCount) And (srcUnit.UnitLevel <> dstUnit.UnitLevel)) Then
                    Return False
                End If
            Next iCount
        End If
        Return True
    End Function


    ''' <summary>
    ''' 座標位置がどのユニットに含まれているかをユニットNoリストで返す
    ''' </summary>
    ''' <param name="mouseLoc">マウスカーソル座標位置</param>
    ''' <returns>見つからない場合は-1を返す</returns>
    ''' <remarks></remarks>
    Private Function PointToUnitNo(ByVal mouseLoc As Point) As Integer
        Dim EndPoint_X As Integer
        Dim EndPoint_Y As Integer
        Dim unitPosX As Integer
        Dim unitPosY As Integer
        Dim Ans As Integer = -1


        ' The first pass tests the unit boxes themselves in list order after adding the scroll
        ' offset: branch units are 160×40, all others 160×26, with inclusive edges. The first hit
        ' returns its list index (not its UnitNo), so an earlier unit wins where boxes overlap.
        For iList As Integer = 0 To m_AllUnitList.Count - 1
            Dim m_Unit As Unit_Base = m_AllUnitList.Item(iList)
            unitPosX = m_Unit.PositionX + posMoveX
            unitPosY = m_Unit.PositionY + posMoveY
            If m_Unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_BRANCH Then
                If mouseLoc.X >= unitPosX And mouseLoc.X <= (unitPosX + 160) And _
                    mouseLoc.Y >= unitPosY And mouseLoc.Y <= (unitPosY + 40) Then
                    Return iList
                End If
            Else
                If mouseLoc.X >= unitPosX And mouseLoc.X <= (unitPosX + 160) And _
                    mouseLoc.Y >= unitPosY And mouseLoc.Y <= (unitPosY + 26) Then
                    Return iList
                End If
            End If

            If m_Unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_FOLDER OrElse m_Unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZE _
                OrElse m_Unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZETASK Then
                ' VB honours assignment to the For variable: setting iList to FolderEndNo makes
                ' Next continue at FolderEndNo+1. The hidden children of a collapsed folder are
                ' therefore never tested, though the folder's own box was tested above.
                If m_Unit.ExpandFlag = 0 Then
                    '畳む場合
                    iList = m_Unit.FolderEndNo
                End If
            End If
        Next


        ' The second pass runs only when neither a flow drag nor a tree drag is in progress, so
        ' drops can hit unit boxes only. It tests the area to the right of an expanded folder's
        ' header with strict bounds and keeps overwriting Ans, so the last matching folder in list
        ' order wins.
        If Not Me.dragFlg AndAlso Not Me.treeFlg Then
            For iList As Integer = 0 To m_AllUnitList.Count - 1
                Dim m_Unit As Unit_Base = m_AllUnitList.Item(iList)
                unitPosX = m_Unit.PositionX + posMoveX
                unitPosY = m_Unit.PositionY + posMoveY
                If m_Unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_FOLDER OrElse m_Unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZE _
                    OrElse m_Unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZETASK Then
                    If m_Unit.ExpandFlag = 1 Then
                        '展開する場合
                        EndPoint_X = unitPosX + m_Unit.UnitAreaEndNo * 160 + (m_Unit.UnitAreaEndNo - 1) * 20
                        EndPoint_Y = unitPosY + m_Unit.UnitLayerEndNo * 46 - 10 - m_Unit.UnitLevel
                        If mouseLoc.X > (unitPosX + 160) AndAlso mouseLoc.X < EndPoint_X AndAlso _
                            mouseLoc.Y > unitPosY AndAlso mouseLoc.Y < EndPoint_Y Then
                            Ans = iList
                        End If
                    Else
                        '畳む場合
                        iList = m_Unit.FolderEndNo
                    End If
                End If
            Next
        End If
        ' Stays -1 when neither pass matched.
        Return Ans
    End Function


    ''' <summary>
    ''' 座標位置がどのユニットに含まれているかをユニットリストで返す
    ''' </summary>
    ''' <param name="point">マウスカーソル座標位置</param>
    ''' <returns>見つからない場合は-1を返す</returns>
    Public Function PointToUnitNoForBmp(ByVal point As System.Drawing.Point, ByVal viewAllList As List(Of Unit_Base)) As Integer
        ' Runs the same two-pass hit test as PointToUnitNo, but on the given list and in raw unit
        ' coordinates without posMoveX/posMoveY, and it returns UnitNo instead of a list index.
        ' Children of collapsed folders are not skipped here.
        Dim Ans As Integer = -1

        For Each m_Unit As Unit_Base In viewAllList
            Dim unitPos As New Point(m_Unit.PositionX, m_Unit.PositionY)
            If m_Unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_BRANCH Then
                If point.X >= unitPos.X And point.X <= (unitPos.X + 160) And _
                    point.Y >= unitPos.Y And point.Y <= (unitPos.Y + 40) Then
                    Return m_Unit.UnitNo
                End If
            Else
                If point.X >= unitPos.X And point.X <= (unitPos.X + 160) And _
                    point.Y >= unitPos.Y And point.Y <= (unitPos.Y + 26) Then
                    Return m_Unit.UnitNo
                End If
            End If
        Next

        ' The second pass matches an expanded folder-like unit by its header box or by the area
        ' from X+160 to X+UnitWidth and Y to Y+UnitHeight. It keeps the largest matching UnitNo,
        ' so among overlapping folders the highest number is returned.
        For Each m_Unit As Unit_Base In viewAllList
            Dim unitPos As New Point(m_Unit.PositionX, m_Unit.PositionY)
            If (m_Unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_FOLDER Or m_Unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZE _
                    Or m_Unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZETASK) And m_Unit.ExpandFlag = 1 Then
                If (point.X >= unitPos.X And point.X <= (unitPos.X + 160) And _
                    point.Y >= unitPos.Y And point.Y <= (unitPos.Y + 26)) Or _
                (point.X >= unitPos.X + 160 And point.X <= (unitPos.X + m_Unit.UnitWidth) And _
                    point.Y >= unitPos.Y And point.Y <= (unitPos.Y + m_Unit.UnitHeight)) Then
                    If m_Unit.UnitNo > Ans Then
                        Ans = m_Unit.UnitNo
                    End If
                End If
            End If
        Next
        Return Ans
    End Function


    ''' <summary>
    ''' ドラッグ＆ドロップテスト用のコントロールを作成する
    ''' </summary>
    ''' <returns>コントロールが返る</returns>
    ''' <remarks>
    ''' 別のFormにもっていけるように、一旦として使用する
    ''' </remarks>
    Private Function MakeTreeViewMouseMoveControl(ByVal cursorLoc As Point) As NormalUnit
        ' Builds the drag image for a tree item. Its position is worked out in tree-view
        ' coordinates and converted through screen coordinates into form client coordinates,
        ' because the image starts as a child of the form.
        Dim ans As NormalUnit
        Dim state As Point
        ans = New NormalUnit(Me)
        ' UpdateUnitRegion runs before UnitHeight is read for centring, and again at the end after
        ' the title and icon are set.
        Call ans.UpdateUnitRegion()

        ' X is fixed at 49 tree pixels, and Y is chosen so the image's vertical middle sits on the
        ' cursor; e.g. cursor Y 100 with UnitHeight 26 gives Y 87.
        state.X = 49
        state.Y = CInt(cursorLoc.Y - ans.UnitHeight / 2)
        ans.PositionX = Me.PointToClient(tvwItemList.PointToScreen(state)).X
        ans.PositionY = Me.PointToClient(tvwItemList.PointToScreen(state)).Y
        ' マウスとLabel1の位置関係を算出
        offSize.Width = ans.PositionX - Me.PointToClient(tvwItemList.PointToScreen(cursorLoc)).X
        offSize.Height = ans.PositionY - Me.PointToClient(tvwItemList.PointToScreen(cursorLoc)).Y
        ans.IconImage = tvwItemList.ImageList.Images.Item(tvwItemList.SelectedNode.ImageIndex)
        ' UnitNo -1 marks the image as not being a unit of the flow; the icon comes from the
        ' tree's ImageList at the selected node's ImageIndex.
        ans.UnitNo = -1
        ans.UnitTitle = tvwItemList.SelectedNode.Text
        ans.UnitEnable = True
        Call ans.UpdateUnitRegion()
        Return ans
    End Function

    Private Function MakeFlowViewMouseMoveControl(ByVal unit As Unit_Base, ByVal cursorLoc As Point) As NormalUnit
        Dim ans As NormalUnit = New NormalUnit(Me)
        ' Positions include the hand-scroll offset so the image starts exactly over the unit as
        ' drawn. offSize here is relative to the panel cursor and is used by Panel_MouseMove.
        ans.PositionX = unit.PositionX + posMoveX
        ans.PositionY = unit.PositionY + posMoveY
        ' マウスとLabel1の位置関係を算出
        offSize.Width = ans.PositionX - cursorLoc.X
        offSize.Height = ans.PositionY - cursorLoc.Y
        ' Folder and folder-end units get no icon on their drag image; every other type copies the
        ' unit's icon.
        If Not unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_FOLDER And _
            Not unit.UnitType = Unit_Base.UNIT_TYPE.TYPE_FOLDER_ED Then
            ans.IconImage = unit.IconImage
        End If
        ans.UnitNo = unit.UnitNo
        ans.UnitTitle = unit.UnitTitle
        ans.UnitEnable = True
        Call ans.UpdateUnitRegion()
        Return ans
    End Function

    ''' <summary>
    ''' Completes a drag from the item tree: it hit-tests the release point in DispPanel
    ''' coordinates, validates the item against the target, inserts it and refreshes the flow.
    ''' </summary>
    Private Sub tvwItemList_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tvwItemList.MouseUp
        Dim MouseLoc As Point
        Dim LblLoc As Point
        Dim Warn_text As String
        Dim Msg_text_title As String
        Dim iUnitNo As Integer
        Dim intAddFlg As Integer
        Dim work As Unit_Base

        If treeFlg = False Then
            '移動中出ない場合は戻る
            Exit Sub
        End If

        ' The drag image is disposed on every release of a tree drag, before any check can cancel
        ' the drop.
        If Not displayPic Is Nothing Then
            If Not displayPic.Image Is Nothing Then
                displayPic.Image.Dispose()
            End If
            displayPic.Dispose()
        End If

        MouseLoc = New System.Drawing.Point(e.X, e.Y)
        LblLoc = DispPanel.PointToClient(tvwItemList.PointToScreen(MouseLoc))
        ' PointToUnitNo runs while treeFlg is still True, so only unit boxes can be hit, not open
        ' folder areas; treeFlg is cleared right after.
        iUnitNo = PointToUnitNo(LblLoc)
        treeFlg = False
        ' The drop goes ahead only when an item was picked and the release X is negative in
        ' tree-view coordinates, i.e. left of the tree view's client area.
        If selItem Is Nothing Or e.X >= 0 Then
            Exit Sub
        End If

        If (iUnitNo = -1) Then
            Exit Sub
        End If
        ' Dropping onto list index 0 when it is a camera image unit shows a warning but does not
        ' stop the insertion.
        If isCameraImageUnit(iUnitNo) = True And iUnitNo = 0 Then
            Msg_text_title = Me.GetText("FlowWarnTitle")
            Warn_text = Me.GetText("FlowWarnMsg1") + vbCrLf + Me.GetText("FlowWarnMsg2")
            MessageDialog.Show(Warn_text, Msg_text_title)
        End If
        ' CheckDragAddDestination codes: -1 cancels silently, -2 shows an error with ';' turned
        ' into line breaks, and -3 shows a warning and cancels; any other value continues.
        intAddFlg = CheckDragAddDestination(selItem.ItemIdent, iUnitNo)
        If (intAddFlg = -1) Then
            Exit Sub
        ElseIf (intAddFlg = -2) Then
            Dim TITLE_TEXT As String = Me.GetText("ErrorTitle")
            Dim MSG_TEXT As String = Me.GetText("FlowError1") + vbCrLf + Me.GetText("FlowError2")
            FZ_SharedClass.ShowMsg(TITLE_TEXT, MSG_TEXT.Replace(";", vbCrLf))
            Exit Sub
        ElseIf (intAddFlg = -3) Then
            Dim TITLE_TEXT As String = Me.GetText("FlowWarnTitle")
            Dim MSG_TEXT As String = Me.GetText("FlowWarnMsg5")
            FZ_SharedClass.ShowMsg(TITLE_TEXT, MSG_TEXT)
            Exit Sub
        End If

        work = m_AllUnitList(iUnitNo)
        ' When the target is a parallelize task and the item is not a block task, the new unit
        ' goes to FolderEndNo+1, just past the task's span, rather than before the task itself.
        If work.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZETASK AndAlso Not IsBlockTask(selItem.ItemIdent) Then
            Me.InsertUnitProcPrev(work.FolderEndNo + 1, selItem.ItemIdent)
        Else
            Me.InsertUnitProcPrev(iUnitNo, selItem.ItemIdent)
        End If

        ' SetAllUnitList rebuilds the unit list after the insertion; on False the view is not
        ' updated.
        If Not SetAllUnitList(m_AllUnitList) Then
            Exit Sub
        End If

        If judgeFlg Then
            judgeFlg = False
        End If
        ' The original target index iUnitNo is used from here on, even when the insertion point
        ' was moved past a parallelize task.
        Call ExpandAllParent(iUnitNo)

        Call SetFlowStatus(iUnitNo, True)

        selItem = Nothing

    End Sub

    ''' <summary>
    ''' Starts a tree drag: the chosen item is stored in selItem, treeFlg is set, and a hidden
    ''' PictureBox image is created on the form for tvwItemList_MouseMove to show and move.
    ''' </summary>
    Private Sub tvwItemList_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tvwItemList.MouseDown
        If tvwItemList.SelectedNode Is Nothing Then
            selItem = Nothing
            Exit Sub
        End If
        ' Root nodes carry no item, so only child nodes set selItem; manager.GetItem is looked up
        ' by the node's ImageIndex.
        If tvwItemList.SelectedNode.Parent Is Nothing Then
            selItem = Nothing
            Exit Sub
        End If
        ' selItem is set even for non-left buttons or for clicks in the left 50 pixels, which then
        ' return without starting a drag.
        selItem = manager.GetItem(tvwItemList.SelectedNode.ImageIndex)

        If e.Button <> System.Windows.Forms.MouseButtons.Left Then
            Exit Sub
        End If
        'クリックする50ピクセル以内場合、既存メソッドに実行
        If e.X < 50 Then
            Exit Sub
        End If

        ' A second press while a drag is running does not create another image.
        If treeFlg Then
            Exit Sub
        End If
        treeFlg = True

        mousePic = MakeTreeViewMouseMoveControl(New System.Drawing.Point(e.X, e.Y))

        ' The bitmap is fixed at 160×26, the size of a non-branch unit box in PointToUnitNo. The
        ' Graphics is released after drawing, but the bitmap stays with displayPic until a MouseUp
        ' disposes it.
        Dim bmp As New System.Drawing.Bitmap(160, 26)
        Dim g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(bmp)

        Me.mousePic.DrawUnit(g, New Point(0, 0), 0, 0)

        displayPic = New PictureBox()
        Me.displayPic.Size = New Size(160, 26)
        displayPic.Image = bmp
        'Label1は最初見えない
        displayPic.Visible = False
        ' The image starts as a child of the form, not of DispPanel; tvwItemList_MouseMove moves
        ' it into DispPanel once it lies fully inside.
        Me.Controls.Add(displayPic)
        displayPic.BringToFront()

        g.Dispose()

    End Sub

    ''' <summary>
    ''' Moves the tree-drag image. While it belongs to the form it follows the cursor, clamped to
    ''' the form. Once it belongs to DispPanel it follows the cursor in panel coordinates, may start
    ''' auto-scroll, and shows a stop or item icon depending on the drop target.
    ''' </summary>
    Private Sub tvwItemList_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tvwItemList.MouseMove
        If e.Button <> System.Windows.Forms.MouseButtons.Left Then
            Exit Sub
        End If
        If Not treeFlg Then
            'treeFlg=FALSEの場合日時木以下の動作をしない
            Exit Sub
        End If

        displayPic.Visible = True

        Dim posPanel As Point
        Dim lblLoc As Point
        If displayPic.Parent Is DispPanel Then
            '流程に接続した場合
            posPanel = New Point((e.X + offSize.Width), e.Y + offSize.Height)
            'imageWindowS 移動したカーソルの左上に移す
            displayPic.Location = DispPanel.PointToClient(tvwItemList.PointToScreen(posPanel))
            ' TimerScroll is only switched on here, when isPanelScrollForUnitDrag reports true for
            ' the image; this handler never switches it off.
            If TimerScroll.Enabled = False Then
                If isPanelScrollForUnitDrag(displayPic) Then
                    TimerScroll.Enabled = True
                End If
            End If
            '流程へドロップ
            Dim intAddFlg As Integer
            Dim iUnitNo As Integer
            ' The hit test uses the cursor, not the image, matching the point tvwItemList_MouseUp
            ' tests on release.
            iUnitNo = PointToUnitNo(DispPanel.PointToClient(tvwItemList.PointToScreen(New Point(e.X, e.Y))))
            ' The image's own bitmap is drawn over in place: the stop image when there is no unit
            ' or CheckDragAddDestination returns a negative code, otherwise the item icon. Both
            ' are drawn at (1,1), so each move replaces the previous indicator.
            Dim bmp As Bitmap = CType(displayPic.Image, Bitmap)
            Dim g As Graphics = Graphics.FromImage(bmp)
            If (iUnitNo = -1) Then
                g.DrawImage(pbStop.Image, 1, 1)
            Else
                intAddFlg = CheckDragAddDestination(selItem.ItemIdent, iUnitNo)
                If (intAddFlg < 0) Then
                    g.DrawImage(pbStop.Image, 1, 1)
                Else
                    g.DrawImage(Me.mousePic.IconImage, 1, 1)
                End If
            End If
            displayPic.Image = bmp
            g.Dispose()
            Exit Sub
        End If

        'フォーム上の移動の場合、フォームの範囲内に収める
        posPanel = New Point(e.X + offSize.Width, e.Y + offSize.Height)
        lblLoc = Me.PointToClient(tvwItemList.PointToScreen(posPanel))
        If lblLoc.X + displayPic.Width >= Me.ClientSize.Width Then
            lblLoc.X = Me.ClientSize.Width - displayPic.Width
        End If
        If lblLoc.X <= 0 Then
            lblLoc.X = 0
        End If
        If lblLoc.Y + displayPic.Height >= Me.ClientSize.Height Then
            lblLoc.Y = Me.ClientSize.Height - displayPic.Height
        End If
        If lblLoc.Y <= 0 Then
            lblLoc.Y = 0
        End If
        displayPic.Location = lblLoc

        '流程の範囲内に入った場合、流程に接続する
        Dim pnlLoc As Point = DispPanel.PointToClient(Me.PointToScreen(displayPic.Location))
        If pnlLoc.X > 0 AndAlso pnlLoc.Y > 0 Then
            If pnlLoc.X + displayPic.Width < DispPanel.ClientSize.Width Then
                If pnlLoc.Y + displayPic.Height < DispPanel.ClientSize.Height Then
                    DispPanel.Controls.Add(displayPic)
                    displayPic.BringToFront()
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Replaces unit, through ByRef, with the first collapsed folder found by asking
    ''' Common.GetSpecifyLvlFolderNo for each level from unit.UnitLevel down to 1. Units at level 0,
    ''' units with SeniorFolderNo -99, and units with no collapsed folder found stay unchanged.
    ''' </summary>
    Private Sub GetRealConnectUnit(ByRef UnitList As List(Of Unit_Base), ByRef unit As Unit_Base)
        Dim iLoop As Integer = unit.UnitLevel
        If ((unit.SeniorFolderNo = -99) Or (iLoop = 0)) Then
            Exit Sub
        End If
        Do While iLoop > 0
            Dim unitExpand As Unit_Base = UnitList(Common.GetSpecifyLvlFolderNo(UnitList, unit, iLoop))
            If unitExpand.ExpandFlag = 0 Then
                '畳む場合先端の親を取得
                unit = unitExpand
                Exit Do
            End If
            iLoop = iLoop - 1
        Loop
    End Sub

    ''' <summary>
    ''' コネクタを追加する関数
    ''' </summary>
    ''' <param name="connecterList">追加するコネクタ</param>
    ''' <param name="g">描画するグラフィック</param>
    Public Sub AddConnecter(ByRef connecterList As List(Of Connecter), ByRef g As Graphics, ByVal pnlWidth As Integer, ByVal pnlHeight As Integer, _
                            Optional ByVal posX As Integer = 0, Optional ByVal posY As Integer = 0, Optional ByVal branchNo As Integer = -1)
        Dim intI As Integer
        Dim intJ As Integer
        Dim tmpConCount As List(Of Integer)

        ' An empty list draws nothing. Every connector is drawn in black in list order. When
        ' branchNo is given, those whose startUnit.UnitNo equals it are drawn a second time in
        ' blue after all the black ones, so they lie on top.
        If connecterList.Count <= 0 Then
            Exit Sub
        End If
        tmpConCount = New List(Of Integer)
        For intI = 0 To connecterList.Count - 1
            If branchNo <> -1 Then
                '分岐の追加の場合
                If connecterList.Item(intI).startUnit.UnitNo = branchNo Then
                    '分岐元を記憶
                    tmpConCount.Add(intI)
                End If
            End If
            'コネクタを描画
            Call DrawLineAndArrow(connecterList, g, intI, Color.Black, pnlWidth, pnlHeight, posX, posY)
        Next
        If tmpConCount.Count > 0 Then
            For intJ = 0 To tmpConCount.Count - 1
                '戻り側のコネクタを描画
                Call DrawLineAndArrow(connecterList, g, tmpConCount(intJ), Color.Blue, pnlWidth, pnlHeight, posX, posY)
            Next
        End If
        tmpConCount.Clear()
        tmpConCount = Nothing
    End Sub

    ''' <summary>
    ''' Draws connector listCount as a polyline from its out point, through each
    ''' connecterX/connecterY waypoint not equal to -1, to its in point. posX/posY are added to
    ''' every point, and the pen width is taken from lineStyle.
    ''' </summary>
    Private Sub DrawLineAndArrow(ByRef connecterList As List(Of Connecter), ByRef g As Graphics, ByVal listCount As Integer, ByVal penColor As Color, ByVal pnlWidth As Integer, ByVal pnlHeight As Integer, _
                                 Optional ByVal posX As Integer = 0, Optional ByVal posY As Integer = 0)
        Dim ptEndpoint As Point
        Dim ptStartpoint As Point
        Dim intcount As Integer
        Dim intlineStyle As Integer
        Dim isDrawLine As Boolean
        Dim arrow As ArrowControl
        Dim ArrowPoint As Point
        Dim arrowX As ArrowControl

        ptStartpoint = New Point
        ptEndpoint = New Point
        intcount = 0
        intlineStyle = 0
        isDrawLine = False

        ptStartpoint.X = connecterList.Item(listCount).connecterOutX + posX
        ptStartpoint.Y = connecterList.Item(listCount).connecterOutY + posY
        intlineStyle = connecterList.Item(listCount).lineStyle

        For intJ As Integer = 0 To connecterList.Item(listCount).connecterX.Length - 1
            If connecterList.Item(listCount).connecterX(intJ) <> -1 Then
                ' intcount ends as the index of the last used waypoint; it chooses the direction
                ' of the horizontal arrow below.
                intcount = intJ
                ptEndpoint.X = connecterList.Item(listCount).connecterX(intJ) + posX
                ptEndpoint.Y = connecterList.Item(listCount).connecterY(intJ) + posY

                ' Visibility is decided before clamping: GetLineNeedDraw returns True when the
                ' segment lies wholly outside the panel, and such a segment is skipped. Visible
                ' segments are then clamped to 0..pnlWidth and 0..pnlHeight.
                isDrawLine = GetLineNeedDraw(ptStartpoint, ptEndpoint, pnlWidth, pnlHeight)
                If ptStartpoint.X < 0 Then
                    ptStartpoint.X = 0
                End If
                If ptStartpoint.X > pnlWidth Then
                    ptStartpoint.X = pnlWidth
                End If
                If ptEndpoint.X < 0 Then
                    ptEndpoint.X = 0
                End If
                If ptEndpoint.X > pnlWidth Then
                    ptEndpoint.X = pnlWidth
                End If
                If ptStartpoint.Y < 0 Then
                    ptStartpoint.Y = 0
                End If
                If ptStartpoint.Y > pnlHeight Then
                    ptStartpoint.Y = pnlHeight
                End If
                If ptEndpoint.Y < 0 Then
                    ptEndpoint.Y = 0
                End If
                If ptEndpoint.Y > pnlHeight Then
                    ptEndpoint.Y = pnlHeight
                End If
                If isDrawLine = False Then
                    Using linePen As New Pen(penColor, intlineStyle)
                        g.DrawLine(linePen, ptStartpoint.X, ptStartpoint.Y, ptEndpoint.X, ptEndpoint.Y)
                    End Using
                End If

                ' The next segment starts at the unclamped waypoint, so clamping never shifts the
                ' following segment.
                ptStartpoint.X = connecterList.Item(listCount).connecterX(intJ) + posX
                ptStartpoint.Y = connecterList.Item(listCount).connecterY(intJ) + posY
            End If
        Next

        ' The final segment to the in point is clamped to a wider band: 180 pixels beyond the
        ' panel left and right and 46 above and below, the same column step (160+20) and row step
        ' (46) used in PointToUnitNo.
        ptEndpoint.X = connecterList.Item(listCount).connecterInX + posX
        ptEndpoint.Y = connecterList.Item(listCount).connecterInY + posY
        isDrawLine = GetLineNeedDraw(ptStartpoint, ptEndpoint, pnlWidth, pnlHeight)
        If ptStartpoint.X < -180 Then
            ptStartpoint.X = -180
        End If
        If ptStartpoint.X > pnlWidth + 180 Then
            ptStartpoint.X = pnlWidth + 180
        End If
        If ptEndpoint.X < -180 Then
            ptEndpoint.X = -180
        End If
        If ptEndpoint.X > pnlWidth + 180 Then
            ptEndpoint.X = pnlWidth + 180
        End If

        If ptStartpoint.Y < -46 Then
            ptStartpoint.Y = -46
        End If
        If ptStartpoint.Y > pnlHeight + 46 Then
            ptStartpoint.Y = pnlHeight + 46
        End If
        If ptEndpoint.Y < -46 Then
            ptEndpoint.Y = -46
        End If
        If ptEndpoint.Y > pnlHeight + 46 Then
            ptEndpoint.Y = pnlHeight + 46
        End If
        If isDrawLine = False Then
            Using linePen As New Pen(penColor, intlineStyle)
                g.DrawLine(linePen, ptStartpoint.X, ptStartpoint.Y, ptEndpoint.X, ptEndpoint.Y)
            End Using

            ' A vertical arrowhead is always drawn 4 pixels up and left of the end point; a
            ' horizontal one is added only for lineStyle 1.
            arrow = New ArrowControl()
            ArrowPoint = New Point(ptEndpoint.X - 4, ptEndpoint.Y - 4)
            arrow.isXdirection = False
            arrow.DrawArrow(g, ArrowPoint, penColor)
            arrowX = Nothing
            If (intlineStyle = 1) Then
                arrowX = New ArrowControl()
                ' When the last used waypoint index is above 1, the last two waypoints decide the
                ' direction. If the last X is left of the one before, the arrow points to negative
                ' X at end+(10,-12); otherwise it points to positive X at end+(-10,-12). Otherwise
                ' the arrow keeps the vertical arrowhead's position, and isXPostivedir is not set.
                If (intcount > 1) Then
                    If connecterList.Item(listCount).connecterX(intcount - 1) > connecterList.Item(listCount).connecterX(intcount) Then
                        arrowX.isXPostivedir = False
                        ArrowPoint = New Point(ptEndpoint.X + 10, ptEndpoint.Y - 12)
                    Else
                        arrowX.isXPostivedir = True
                        ArrowPoint = New Point(ptEndpoint.X - 10, ptEndpoint.Y - 12)
                    End If
                End If
                arrowX.isXdirection = True
                arrowX.DrawArrow(g, ArrowPoint, penColor)
            End If
            arrow = Nothing
            arrowX = Nothing
        End If
        ptStartpoint = Nothing
        ptEndpoint = Nothing
    End Sub

    ''' <summary>
    ''' Returns True when the segment's bounding box lies entirely left of 0, right of pnlWidth,
    ''' above 0 or below pnlHeight; callers treat True as "skip drawing". Example: (-50,10) to
    ''' (-5,40) has max X -5, so True; (-50,10) to (20,40) crosses the left edge, so False and it is
    ''' drawn.
    ''' </summary>
    Private Function GetLineNeedDraw(ByVal startPosition As Point, ByVal endPosition As Point, ByVal pnlWidth As Integer, ByVal pnlHeight As Integer) As Boolean
        Dim ptMaxPoint As New Point
        Dim ptMinPoint As New Point
        If startPosition.X > endPosition.X Then
            ptMaxPoint.X = startPosition.X
            ptMinPoint.X = endPosition.X
        Else
            ptMaxPoint.X = endPosition.X
            ptMinPoint.X = startPosition.X
        End If
        If startPosition.Y > endPosition.Y Then
            ptMaxPoint.Y = startPosition.Y
            ptMinPoint.Y = endPosition.Y
        Else
            ptMaxPoint.Y = endPosition.Y
            ptMinPoint.Y = startPosition.Y
        End If
        If ptMaxPoint.X < 0 OrElse ptMinPoint.X > pnlWidth OrElse ptMaxPoint.Y < 0 OrElse ptMinPoint.Y > pnlHeight Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Returns False when a vertical span between the two points crosses a whole top-level folder
    ''' or parallelize block: startPos.X is strictly inside the block's width, the upper point is
    ''' above its top and the lower point is below its bottom. Positions here are raw unit
    ''' coordinates without posMoveX/posMoveY, and neither point is changed despite ByRef.
    ''' </summary>
    Private Function GetLineIsFront(ByRef startPos As Point, ByRef endPos As Point) As Boolean
        'マウスが四角に入った場合
        For i As Integer = 0 To Me.m_AllUnitList.Count - 1
            Dim tmpUnit As Unit_Base = Me.m_AllUnitList(i)
            If (tmpUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_FOLDER Or tmpUnit.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZE) And _
                    tmpUnit.UnitLevel = 0 Then
                Dim StartPos_Y As Integer = startPos.Y
                Dim endPos_Y As Integer = endPos.Y
                If startPos.Y > endPos.Y Then
                    StartPos_Y = endPos.Y
                    endPos_Y = startPos.Y
                End If
                ' Block width is UnitAreaEndNo*160, plus 20 for each of UnitAreaEndNo+1 gaps, plus
                ' 3 minus level (3, since only level 0 is tested); e.g. UnitAreaEndNo 2 gives
                ' 320+60+3 = 383. Height is UnitLayerEndNo*46-15, so 3 layers give 123.
                Dim EndPoint_X As Integer = (tmpUnit.UnitAreaEndNo * 160) + (20 * (tmpUnit.UnitAreaEndNo + 1)) + (3 - tmpUnit.UnitLevel)
                Dim EndPoint_Y As Integer = (tmpUnit.UnitLayerEndNo * 46) + -15
                If (tmpUnit.PositionX < startPos.X) And (startPos.X < (tmpUnit.PositionX + EndPoint_X)) And _
                     (StartPos_Y < tmpUnit.PositionY) And (endPos_Y > (tmpUnit.PositionY + EndPoint_Y)) Then
                    Return False
                End If
            End If
        Next
        Return True
    End Function
    Private Sub Panel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbFlowView.MouseDown
        '押下位置（クリック判定・範囲選択・手のひらスクロールの基準）
        startPoint = New System.Drawing.Point(e.X, e.Y)
        ' Hand-scroll mode and non-left buttons set neither dragFlg nor movFlg, so Panel_MouseUp
        ' later takes its no-drag branch.
        If movMode = True OrElse e.Button <> System.Windows.Forms.MouseButtons.Left Then
            Exit Sub
        End If

        ' dragUnitNo is a list index and stays -1 for a frame selection; Panel_MouseUp uses it for
        ' the click selection.
        dragUnitNo = PointToUnitNo(startPoint)
        If dragUnitNo <> -1 Then
            'ユニット上ならドラッグ開始
            dragFlg = True
            mousePic = MakeFlowViewMouseMoveControl(m_AllUnitList(dragUnitNo), startPoint)
            ' Unlike the tree drag image, this bitmap takes the unit's own size, and the image
            ' goes straight into DispPanel, hidden until the first move.
            Dim bmp As New System.Drawing.Bitmap(mousePic.UnitWidth, mousePic.UnitHeight)
            Dim g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(bmp)
            mousePic.DrawUnit(g, New Point(0, 0), 0, 0)
            g.Dispose()
            displayPic = New PictureBox()
            displayPic.Size = bmp.Size
            displayPic.Image = bmp
            displayPic.Visible = False
            DispPanel.Controls.Add(displayPic)
            displayPic.BringToFront()
        Else
            '空き領域なら範囲選択開始
            movFlg = True
            Common.MakeFrame(DispPanel)
        End If
    End Sub

    Private Sub Panel_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbFlowView.MouseMove
        If e.Button <> System.Windows.Forms.MouseButtons.Left Then
            Exit Sub
        End If

        ' Hand scroll adds only the change since the last event and then resets startPoint; e.g.
        ' moving from (100,100) to (110,95) grows posMoveX by 10 and shrinks posMoveY by 5.
        If movMode Then
            '手のひらスクロール
            posMoveX += e.X - startPoint.X
            posMoveY += e.Y - startPoint.Y
            startPoint = New System.Drawing.Point(e.X, e.Y)
            RefreshPanel()
        ElseIf dragFlg Then
            ' The image becomes visible only on the first move, so a click without movement never
            ' shows it.
            displayPic.Location = New System.Drawing.Point(e.X + offSize.Width, e.Y + offSize.Height)
            displayPic.Visible = True
            If TimerScroll.Enabled = False AndAlso isPanelScrollForUnitDrag(displayPic) Then
                TimerScroll.Enabled = True
            End If
        ElseIf movFlg Then
            ' scrollPos holds the frame's latest cursor point and is passed to
            ' isPanelScrollForFrameDrag to decide on auto-scroll.
            scrollPos = New System.Drawing.Point(e.X, e.Y)
            Common.ResizeFrame(startPoint, scrollPos)
            If TimerScroll.Enabled = False AndAlso isPanelScrollForFrameDrag(scrollPos) Then
                TimerScroll.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' A release in hand-scroll mode does nothing. Otherwise the release point is hit-tested and
    ''' one of four cases runs: no drag or frame (context menu), movement of at most 2 pixels
    ''' (click), a unit drag (move) or a frame (multi-select).
    ''' </summary>
    Private Sub Panel_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbFlowView.MouseUp
        Dim CursorPoint As Point
        Dim MethodListNo As Integer
        Dim dragFrom As Unit_Base
        Dim dragTo As Unit_Base
        Dim result As Integer
        Dim dropDownFlg As Integer
        Dim baseUnit As Unit_Base

        If movMode = True Then
            Exit Sub
        End If
        CursorPoint = New System.Drawing.Point(e.X, e.Y)
        MethodListNo = PointToUnitNo(CursorPoint)

        ' With neither flag set, a release over a unit records it in rightClickUnitNo, prepares
        ' the menu with SetMenuControl, and opens the flow context menu at the cursor.
        If dragFlg = False And movFlg = False Then
            If MethodListNo <> -1 Then
                '右クリック判定用
                rightClickUnitNo = MethodListNo
                SetMenuControl(rightClickUnitNo)
                Me.ContextMenuFlow.Show(Me.pbFlowView, New Point(e.X, e.Y))
            End If

        ElseIf Math.Abs(e.X - startPoint.X) <= 2 And Math.Abs(e.Y - startPoint.Y) <= 2 Then
            '2ピクセル以内の時、ドラッグフラグをfalseに
            If dragFlg Then
                If Not displayPic Is Nothing Then
                    If Not displayPic.Image Is Nothing Then
                        displayPic.Image.Dispose()
                    End If
                    displayPic.Dispose()
                End If
                dragFlg = False
            End If
            If movFlg Then
                Common.RemoveFrame()
                movFlg = False
            End If
            If (MethodListNo <> -1) Then
                dragTo = m_AllUnitList.Item(MethodListNo)
                ' ISNotExpand classifies the release point: 1 runs BaseUnit_Click, 2 opens
                ' Unit_Setup, and other values do neither. errInfo set after those calls stops the
                ' selection update.
                dropDownFlg = ISNotExpand(e.X, e.Y)
                If (dropDownFlg = 1) Then
                    BaseUnit_Click(dragTo)
                Else
                    If (dropDownFlg = 2) Then
                        Unit_Setup(dragTo)
                    End If
                End If
                ' エラーの時に処理を中止
                If (errInfo) Then
                    Exit Sub
                End If
            End If

            ' Selection uses the unit under the press (dragUnitNo), not the unit under the
            ' release.
            If dragUnitNo <> -1 Then

                baseUnit = Me.m_AllUnitList.Item(dragUnitNo)
                'shiftが押された場合
                If keyControlShift = True AndAlso Not selectedUnit.Contains(m_AllUnitList.Count - 1) Then
                    If selectedUnit.Contains(baseUnit.UnitNo) Then
                        '選択中のユニットには選択を取消を行う
                        If selectedUnit.Count > 1 Then
                            baseUnit.Selected = False
                            selectedUnit.Remove(baseUnit.UnitNo)
                        End If
                    ElseIf baseUnit.UnitNo <> m_AllUnitList.Count - 1 Then
                        '選択したユニットには選択を行う
                        baseUnit.Selected = True
                        selectedUnit.Add(baseUnit.UnitNo)
                    End If
                    RefreshPanel()
                    ImageWindowS.unitNo = Common.GetMinValueOfList(selectedUnit)
                ElseIf keyControlShift = False Then
                    ' Without Shift, SetSelectedUnitNo gets True for ordinary units and for
                    ' collapsed folder-like units, and False for expanded folder, parallelize and
                    ' parallelize-task units.
                    If baseUnit.UnitType <> Unit_Base.UNIT_TYPE.TYPE_FOLDER And _
                       baseUnit.UnitType <> Unit_Base.UNIT_TYPE.TYPE_PARALLELIZE And baseUnit.UnitType <> Unit_Base.UNIT_TYPE.TYPE_PARALLELIZETASK Then
                        '普通のユニットの場合
                        SetSelectedUnitNo(baseUnit.UnitNo, True)
                    ElseIf baseUnit.ExpandFlag = 0 Then
                        '閉じるなフォルダー/並列繰り返しの場合
                        SetSelectedUnitNo(baseUnit.UnitNo, True)
                    Else
                        SetSelectedUnitNo(baseUnit.UnitNo, False)
                    End If

                End If
                SetButtonControl()
            End If


        ElseIf dragFlg Then


            ' For a real unit drag, the image is disposed first and the target is then checked by
            ' CheckDragDestination: -1 cancels silently, while -2 and -3 show their warnings and
            ' cancel.
            dragFlg = False

            If Not displayPic Is Nothing Then
                If Not displayPic.Image Is Nothing Then
                    displayPic.Image.Dispose()
                End If
                displayPic.Dispose()
            End If
            dragFrom = m_AllUnitList.Item(dragUnitNo)

            result = CheckDragDestination(dragFrom, MethodListNo)

            If result = -1 Then
                Exit Sub
            ElseIf result = -2 Then
                Dim TITLE_TEXT As String = Me.GetText("FlowWarnTitle")
                Dim MSG_TEXT As String = Me.GetText("FlowWarnMsg4")
                FZ_SharedClass.ShowMsg(TITLE_TEXT, MSG_TEXT)
                Exit Sub
            ElseIf (result = -3) Then
                Dim TITLE_TEXT As String = Me.GetText("FlowWarnTitle")
                Dim MSG_TEXT As String = Me.GetText("FlowWarnMsg5")
                FZ_SharedClass.ShowMsg(TITLE_TEXT, MSG_TEXT)
                Exit Sub
            End If

            ' Moving the unit at index 0, or dropping onto it, while it is a camera image unit
            ' only warns; the move goes on.
            Dim z As Boolean = isCameraImageUnit(0)
            If (((dragFrom.UnitNo = 0) And z) Or ((MethodListNo = 0) And z)) Then
                Dim TITLE_TEXT As String = Me.GetText("FlowWarnTitle")
                Dim MSG_TEXT As String = Me.GetText("FlowWarnMsg1") + vbCrLf + Me.GetText("FlowWarnMsg2")
                FZ_SharedClass.ShowMsg(TITLE_TEXT, MSG_TEXT)
            End If

            ' returnNo keeps the target as pointed at. A non-task unit dropped on a parallelize
            ' task is redirected to FolderEndNo+1, after the task's span.
            Dim returnNo As Integer = MethodListNo
            Dim work As Unit_Base = m_AllUnitList(MethodListNo)
            If work.UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZETASK AndAlso dragFrom.UnitType <> Unit_Base.UNIT_TYPE.TYPE_PARALLELIZETASK Then
                MethodListNo = work.FolderEndNo + 1
            End If


            Dim ans As Integer
            ' Both directions ask for confirmation when CheckMoveUnitCount returns False and stop
            ' on anything but OK. MoveUnitFolder returns a positive number on success; 0 or less
            ' only shows an error.
            If dragFrom.UnitNo > MethodListNo Then
                If Not CheckMoveUnitCount(dragFrom.UnitNo) Then
                    Dim Msg_text_title As String = Me.GetText("FlowWarnTitle")
                    Dim Msg_text As String = Me.GetText("MoveUnitConfirm1") + vbCrLf + Me.GetText("MoveUnitConfirm2")
                    Dim confirmAns As System.Windows.Forms.DialogResult = FZ_SharedClass.ShowMsg(Msg_text_title, Msg_text, ConfirmForm.BUTTON_TYPE.OK_CENCEL)
                    If confirmAns <> Windows.Forms.DialogResult.OK Then
                        'キャンセルの場合終了
                        Exit Sub
                    End If
                End If
                ans = MoveUnitFolder(dragFrom.UnitNo, MethodListNo)
                If ans <= 0 Then
                    Dim TITLE_TEXT As String = Me.GetText("ErrorTitle")
                    Dim MSG_TEXT As String = Me.GetText("FlowError5")
                    FZ_SharedClass.ShowMsg(TITLE_TEXT, MSG_TEXT)
                End If
            Else
                If Not CheckMoveUnitCount(dragFrom.UnitNo) Then
                    Dim Msg_text_title As String = Me.GetText("FlowWarnTitle")
                    Dim Msg_text As String = Me.GetText("MoveUnitConfirm1") + vbCrLf + Me.GetText("MoveUnitConfirm2")
                    Dim confirmAns As System.Windows.Forms.DialogResult = FZ_SharedClass.ShowMsg(Msg_text_title, Msg_text, ConfirmForm.BUTTON_TYPE.OK_CENCEL)
                    If confirmAns <> Windows.Forms.DialogResult.OK Then
                        'キャンセルの場合終了
                        Exit Sub
                    End If
                End If
                ' On a downward move, returnNo becomes MethodListNo minus the returned count; e.g.
                ' target 10 and a result of 3 give 7. An upward move keeps the pointed-at target.
                ans = MoveUnitFolder(dragFrom.UnitNo, MethodListNo)
                If ans > 0 Then
                    returnNo = MethodListNo - ans
                Else
                    Dim TITLE_TEXT As String = Me.GetText("ErrorTitle")
                    Dim MSG_TEXT As String = Me.GetText("FlowError5")
                    FZ_SharedClass.ShowMsg(TITLE_TEXT, MSG_TEXT)
                End If
            End If
            If Not SetAllUnitList(m_AllUnitList) Then
                Exit Sub
            End If

            If (judgeFlg) Then
                judgeFlg = False
            End If

            ' Only a parallelize-task target gets its parents expanded. SetFlowStatus is called
            ' with False here, but with True after a tree insertion.
            If Me.m_AllUnitList.Item(returnNo).UnitType = Unit_Base.UNIT_TYPE.TYPE_PARALLELIZETASK Then
                Call ExpandAllParent(returnNo)
            End If

            Call SetFlowStatus(returnNo, False)

        ElseIf movFlg Then
            ' The frame is removed before DragMultiSelectUnit selects by the press and release
            ' points.
            movFlg = False
            Common.RemoveFrame()

            Me.DragMultiSelectUnit(startPoint, New Point(e.X, e.Y))

            Call SetButtonControl()

        End If

    End Sub


End Class
