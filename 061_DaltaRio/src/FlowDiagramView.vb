' Shows a flow diagram of units (ufwFlow) with a toolbar and context menu for editing them, sends
' each user action to the presenter, and redraws parts of itself when the presenter reports
' changes. The constructor first loads localized captions, then sizes the legend panel (pnlNote)
' to fit them. OnUpdate takes a bit-flag integer and calls one refresh method per area: the
' diagram, the selection, the toolbar state and the timing results. Each event handler returns
' early while IsSuspend is true; otherwise it forwards to one presenter call. Presenter state such
' as SelectedUnitNo, IsUnitEditing and IsDragging decides which commands are enabled.
Imports AppFrameLib
Imports FZ_FormControlXP
Imports System.Drawing.Drawing2D

Public Class FlowDiagramView

    Public Sub New()
        ' この呼び出しはデザイナで必要です。
        InitializeComponent()
        ' この初期化の後で初期化を追加します。

        Me.FormBorderStyle = FormBorderStyle.Sizable

        ' Captions must be set before FitNoteArea runs, because that method measures the labels'
        ' PreferredSize, which depends on their text.
        Call SetMessageText()
        Call FitNoteArea()

    End Sub

    ''' <summary>
    ''' Each command's toolbar button, tooltip and matching context menu item read the same message
    ''' key, so the two entry points always show the same caption.
    ''' </summary>
    Private Sub SetMessageText()
        'ユニット制御

        Me.Text = MessageMgr.GetText("MenuFlowView")
        btnUnitCopy.ToolTipText = MessageMgr.GetText("MenuCopy")
        btnUnitCopy.Text = MessageMgr.GetText("MenuCopy")
        cmenuCopy.Text = MessageMgr.GetText("MenuCopy")

        btnUnitPaste.ToolTipText = MessageMgr.GetText("MenuPaste")
        btnUnitPaste.Text = MessageMgr.GetText("MenuPaste")
        cmenuPaste.Text = MessageMgr.GetText("MenuPaste")

        btnUnitDelete.ToolTipText = MessageMgr.GetText("MenuDelete")
        btnUnitDelete.Text = MessageMgr.GetText("MenuDelete")
        cmenuDelete.Text = MessageMgr.GetText("MenuDelete")

        btnUnitUp.ToolTipText = MessageMgr.GetText("MenuMoveup")
        btnUnitUp.Text = MessageMgr.GetText("MenuMoveup")
        cmenuMoveUp.Text = MessageMgr.GetText("MenuMoveup")

        btnUnitDown.ToolTipText = MessageMgr.GetText("MenuMovedown")
        btnUnitDown.Text = MessageMgr.GetText("MenuMovedown")
        cmenuMoveDown.Text = MessageMgr.GetText("MenuMovedown")

        btnUnitRename.ToolTipText = MessageMgr.GetText("MenuRename")
        btnUnitRename.Text = MessageMgr.GetText("MenuRename")
        cmenuRename.Text = MessageMgr.GetText("MenuRename")

        btnUnitEnable.ToolTipText = MessageMgr.GetText("MenuUnitDisable")
        btnUnitEnable.Text = MessageMgr.GetText("MenuUnitDisable")
        cmenuEnable.Text = MessageMgr.GetText("MenuUnitDisable")

        btnAddFolder.ToolTipText = MessageMgr.GetText("MenuNewFolder")
        btnAddFolder.Text = MessageMgr.GetText("MenuNewFolder")
        cmenuAddFolder.Text = MessageMgr.GetText("MenuNewFolder")

        btnUnitSave.ToolTipText = MessageMgr.GetText("SaveUnit")
        btnUnitSave.Text = MessageMgr.GetText("SaveUnit")
        cmenuSave.Text = MessageMgr.GetText("SaveUnit")

        btnUnitLoad.ToolTipText = MessageMgr.GetText("LoadUnit")
        btnUnitLoad.Text = MessageMgr.GetText("LoadUnit")
        cmenuLoad.Text = MessageMgr.GetText("LoadUnit")

        btnCapture.ToolTipText = MessageMgr.GetText("BtnCapture")
        btnCapture.Text = MessageMgr.GetText("BtnCapture")

        lblNoteTitle.Text = MessageMgr.GetText("NotesTitle")
        lblNormal.Text = MessageMgr.GetText("LineNormal")
        lblBranch.Text = MessageMgr.GetText("LineBranch")
        lblBreak.Text = MessageMgr.GetText("LineLoopExit")
        lblParallel.Text = MessageMgr.GetText("LineParallel")
        lblFloating.Text = MessageMgr.GetText("FloatingUnit")

    End Sub

    ''' <summary>
    ''' Takes the largest of Left + PreferredSize.Width + 8 over the five legend line labels as the
    ''' panel width; lblNoteTitle is not measured. Example: a label at Left 30 with preferred width
    ''' 100 needs 138, and if that is the largest value the panel becomes 138 wide.
    ''' </summary>
    Private Sub FitNoteArea()
        Dim w As Integer

        w = 0

        Dim l As Integer

        l = lblBranch.PreferredSize.Width + lblBranch.Left + 8
        If w < l Then
            w = l
        End If

        l = lblNormal.PreferredSize.Width + lblNormal.Left + 8
        If w < l Then
            w = l
        End If

        l = lblBreak.PreferredSize.Width + lblBreak.Left + 8
        If w < l Then
            w = l
        End If

        l = lblParallel.PreferredSize.Width + lblParallel.Left + 8
        If w < l Then
            w = l
        End If

        l = lblFloating.PreferredSize.Width + lblFloating.Left + 8
        If w < l Then
            w = l
        End If

        pnlNote.Width = w

        ' Places the panel against the right edge of the client area with a 20-pixel margin: a
        ' client width of 800 with w = 138 gives Left = 642. This uses the client size at the time
        ' of construction.
        pnlNote.Left = Me.ClientRectangle.Width - pnlNote.Width - 20

    End Sub

    ''' <summary>
    ''' Every handler and refresh method reaches presenter state through this read-only accessor to
    ''' m_presenter.
    ''' </summary>
    Private ReadOnly Property Presenter() As FlowDiagramPresenter
        Get
            Return m_presenter
        End Get
    End Property

    Private Sub FlowDiagramView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' A close started by the user is cancelled and the form is only hidden, so the same instance
    ''' and its state can be shown again. Other close reasons, such as application exit, still close
    ''' it.
    ''' </summary>
    Private Sub FlowDiagramView_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub

    ''' <summary>
    ''' type is a set of UPDATE_TYPE flags combined with Or; each And test counts as true when
    ''' nonzero, so several areas can refresh in one call. The fixed order rebuilds the diagram
    ''' before applying the selection, the menus and the timing results. While the form is hidden,
    ''' updates are dropped, not queued.
    ''' </summary>
    Public Overrides Sub OnUpdate(ByVal sender As Object, ByVal type As Integer)
        If Me.Visible = False Then
            Return
        End If
        If type And FlowDiagramPresenter.UPDATE_TYPE.UnitFlow Then
            Call OnUpdate_UnitFlow()
        End If
        If type And FlowDiagramPresenter.UPDATE_TYPE.UnitSelect Then
            Call OnUpdate_UnitSelect()
        End If
        If type And FlowDiagramPresenter.UPDATE_TYPE.ToolMenu Then
            Call OnUpdate_ToolMenu()
        End If
        If type And FlowDiagramPresenter.UPDATE_TYPE.UnitTimeJudge Then
            Call OnUpdate_UnitMeasureTime()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the whole diagram, so the selection and the judge texts are applied afterward by
    ''' the later flags.
    ''' </summary>
    Public Sub OnUpdate_UnitFlow()
        'ユニットフローの再構成
        ufwFlow.MakeUnitFlow()
    End Sub

    ''' <summary>
    ''' Pushes the presenter's selected unit into the diagram; user selections flow the other way
    ''' through SelectedItemChange.
    ''' </summary>
    Public Sub OnUpdate_UnitSelect()
        'ユニットフローのユニット選択状態を更新する
        ufwFlow.SelectUnit(Presenter.SelectedUnitNo)
    End Sub

    ''' <summary>
    ''' Walks unit indexes 0 to UnitCount - 1 and shows the judge result under each unit. Judge 1
    ''' shows black "OK Nms", any negative value shows red "NG Nms", and 0 clears the text. Example:
    ''' judge -1 with 35 ms gives a red "NG 35ms". A positive judge other than 1 sets the judge but
    ''' leaves the old sub-text as it was.
    ''' </summary>
    Public Sub OnUpdate_UnitMeasureTime()
        Dim result As TestMeasureResult
        Dim count As Integer
        Dim judge As Integer

        result = Presenter.MeasureTime

        count = Presenter.UnitCount
        For i As Integer = 0 To count - 1
            If result.ContainsUnit(i) Then
                judge = result.GetUnitJudge(i)
                ufwFlow.SetUnitJudge(i, judge)
                If judge = 1 Then
                    ufwFlow.SetSubTextColor(i, Color.Black)
                    ufwFlow.SetSubText(i, String.Format("OK {0}ms", result.GetMeasureTime(i)))
                ElseIf judge < 0 Then
                    ufwFlow.SetSubTextColor(i, Color.Red)
                    ufwFlow.SetSubText(i, String.Format("NG {0}ms", result.GetMeasureTime(i)))
                ElseIf judge = 0 Then
                    ufwFlow.SetSubTextColor(i, Color.Black)
                    ufwFlow.SetSubText(i, "")
                End If
            Else
                ' A unit missing from the result is reset to judge 0 with blank text, so stale
                ' results from an earlier measurement do not remain.
                ufwFlow.SetUnitJudge(i, 0)
                ufwFlow.SetSubTextColor(i, Color.Black)
                ufwFlow.SetSubText(i, "")
            End If
        Next

    End Sub

    ''' <summary>
    ''' Editing a unit or selecting several units disables the whole toolbar and context menu and
    ''' returns early. In that case the individual buttons, the legend panel, the icon size and the
    ''' status label are left unchanged.
    ''' </summary>
    Public Sub OnUpdate_ToolMenu()
        Dim index As Integer

        index = Presenter.SelectedUnitNo

        If Presenter.IsUnitEditing Then
            toolFlow2.Enabled = False
            Me.cmenuUnitFlow.Enabled = False
            Return
        End If

        toolFlow2.Enabled = True
        Me.cmenuUnitFlow.Enabled = True

        If Presenter.IsMultiSelect Then
            toolFlow2.Enabled = False
            Me.cmenuUnitFlow.Enabled = False
            Return
        End If

        toolFlow2.Enabled = True
        Me.cmenuUnitFlow.Enabled = True

        ' Paste depends only on whether something has been copied, not on the selection, so it
        ' stays enabled even when no valid unit is selected.
        If Presenter.IsCopied Then
            btnUnitPaste.Enabled = True
            cmenuPaste.Enabled = True
        Else
            btnUnitPaste.Enabled = False
            cmenuPaste.Enabled = False
        End If

        Dim unitEditable As Boolean
        Dim unitLocked As Integer

        unitEditable = True

        ' An index outside 0 to UnitCount - 1, such as -1 for no selection, counts as locked, and
        ' the termination unit is locked as well. unitLocked is an Integer combined with Or and
        ' then tested as a Boolean (nonzero means locked).
        If index < 0 OrElse index >= Presenter.UnitCount Then
            unitLocked = 1
        Else
            unitLocked = 0
        End If

        unitLocked = unitLocked Or If(Presenter.IsTerminationUnit, 1, 0)

        If unitLocked Then
            '最終ユニットは操作不可
            unitEditable = False
        End If

        'コピー
        btnUnitCopy.Enabled = unitEditable
        cmenuCopy.Enabled = unitEditable
        'ユニット削除
        btnUnitDelete.Enabled = unitEditable
        cmenuDelete.Enabled = unitEditable
        'ユニット名称変更
        btnUnitRename.Enabled = unitEditable
        cmenuRename.Enabled = unitEditable
        'ユニットセーブ
        btnUnitSave.Enabled = unitEditable
        cmenuSave.Enabled = unitEditable
        'ユニットON/OFF
        btnUnitEnable.Enabled = unitEditable
        cmenuEnable.Enabled = unitEditable

        'ユニット上移動
        If unitEditable AndAlso index <> 0 Then
            btnUnitUp.Enabled = True
            cmenuMoveUp.Enabled = True
        Else
            btnUnitUp.Enabled = False
            cmenuMoveUp.Enabled = False
        End If

        'ユニット下移動
        If unitEditable AndAlso index <> Presenter.UnitCount - 1 Then
            btnUnitDown.Enabled = True
            cmenuMoveDown.Enabled = True
        Else
            btnUnitDown.Enabled = False
            cmenuMoveDown.Enabled = False
        End If

        ' The icon size is applied before the toolbar's PreferredSize is read on the next lines,
        ' so the legend panel is placed just below the toolbar at its new height.
        toolFlow2.SetIconImageSize(Presenter.ToolStripImageSize)
        pnlNote.Visible = Presenter.NoteVisible
        pnlNote.Top = toolFlow2.PreferredSize.Height + 1

        ' IsDragging is set by the drag start and end handlers below, so the hint shows only while
        ' an item of the diagram is being dragged.
        If Presenter.IsDragging Then
            strLabel.Text = MessageMgr.GetText("ToolStripDragInfo")
        Else
            strLabel.Text = ""
        End If
    End Sub


    ''' <summary>
    ''' Clicking the image button of a unit opens that unit's setup in the presenter.
    ''' </summary>
    Private Sub UnitFlowDiagram1_ImageButtonClick(ByVal unitNo As Integer) Handles ufwFlow.ImageButtonClick
        If IsSuspend Then
            Exit Sub
        End If
        Presenter.SetupUnit(unitNo)
    End Sub

    Private Sub UnitFlowDiagram1_ItemDragDrop(ByVal fromUnitNo As Integer, ByVal toUnitNo As Integer) Handles ufwFlow.ItemDragDrop
        If IsSuspend Then
            Exit Sub
        End If

        ' ModifierKeys is read when the drop happens; holding Ctrl moves the target index one past
        ' the unit under the cursor. Example: a drop on unit 3 with Ctrl held passes 4.
        If System.Windows.Forms.Control.ModifierKeys And Keys.Control Then
            toUnitNo = toUnitNo + 1
        End If

        Presenter.MoveUnit(fromUnitNo, toUnitNo)
    End Sub

    Private Sub UnitFlowDiagram1_ItemExpandChanged(ByVal unitNo As Integer) Handles ufwFlow.ItemExpandChanged
        If IsSuspend Then
            Exit Sub
        End If
        Presenter.ItemExpandChanged(unitNo)
    End Sub

    ''' <summary>
    ''' A selection made in the diagram is written to the presenter, which owns the selected unit
    ''' number that the menu state reads.
    ''' </summary>
    Private Sub UnitFlowDiagram1_SelectedItemChange(ByVal unitNo As Integer) Handles ufwFlow.SelectedItemChange
        If IsSuspend Then
            Exit Sub
        End If
        Presenter.SelectedUnitNo = unitNo
    End Sub

    Private Sub UnitFlowDiagram1_UnitDragDrop(ByVal unitNo As Integer, ByVal e As System.Windows.Forms.DragEventArgs) Handles ufwFlow.UnitDragDrop
        If IsSuspend Then
            Exit Sub
        End If

        ' The same Ctrl rule applies to data dropped from outside the diagram: the target index is
        ' shifted by one before it goes to the presenter.
        If System.Windows.Forms.Control.ModifierKeys And Keys.Control Then
            unitNo = unitNo + 1
        End If

        Presenter.UnitFlowDragDrop(unitNo, e)
    End Sub

    Private Sub UnitFlowDiagram1_UnitDragEnter(ByVal unitNo As Integer, ByVal e As System.Windows.Forms.DragEventArgs) Handles ufwFlow.UnitDragEnter
        If IsSuspend Then
            Exit Sub
        End If
        Presenter.UnitFlowDragEnter(unitNo, e)
    End Sub

    Private Sub UnitFlowDiagram1_UnitDragOver(ByVal unitNo As Integer, ByVal e As System.Windows.Forms.DragEventArgs) Handles ufwFlow.UnitDragOver
        If IsSuspend Then
            Exit Sub
        End If
        Presenter.UnitFlowDragOver(unitNo, e)
    End Sub

    ''' <summary>
    ''' This handler and the end handler below bracket a drag of a diagram item through
    ''' Presenter.IsDragging, which OnUpdate_ToolMenu reads to show the drag hint.
    ''' </summary>
    Private Sub ufwFlow_ItemStartDragDrop(ByVal unitNo As Integer, ByVal effect As System.Windows.Forms.DragDropEffects) Handles ufwFlow.ItemStartDragDrop
        If IsSuspend Then
            Exit Sub
        End If
        Presenter.IsDragging = True
    End Sub

    Private Sub ufwFlow_ItemEndDragDrop(ByVal unitNo As Integer, ByVal effect As System.Windows.Forms.DragDropEffects) Handles ufwFlow.ItemEndDragDrop
        If IsSuspend Then
            Exit Sub
        End If
        Presenter.IsDragging = False
    End Sub

    ''' <summary>
    ''' This handler and the ones that follow serve both the toolbar button and its context menu
    ''' item, so both paths make the same presenter call. OnUpdate_ToolMenu keeps their enabled
    ''' states in step.
    ''' </summary>
    Private Sub btnUnitUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnitUp.Click, cmenuMoveUp.Click
        If IsSuspend Then
            Exit Sub
        End If
        Presenter.MoveUpUnit()
    End Sub

    Private Sub btnUnitDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnitDown.Click, cmenuMoveDown.Click
        If IsSuspend Then
            Exit Sub
        End If
        Presenter.MoveDownUnit()
    End Sub

    Private Sub btnUnitCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnitCopy.Click, cmenuCopy.Click
        If IsSuspend Then
            Exit Sub
        End If
        Presenter.CopyUnit()
    End Sub

    Private Sub btnUnitPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnitPaste.Click, cmenuPaste.Click
        If IsSuspend Then
            Exit Sub
        End If
        Presenter.PasteUnit()
    End Sub

    Private Sub btnUnitDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnitDelete.Click, cmenuDelete.Click
        If IsSuspend Then
            Exit Sub
        End If
        Presenter.DeleteUnit()
    End Sub

    Private Sub btnUnitRename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnitRename.Click, cmenuRename.Click
        If IsSuspend Then
            Exit Sub
        End If
        Presenter.RenameUnit()
    End Sub

    Private Sub btnUnitEnable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnitEnable.Click, cmenuEnable.Click
        If IsSuspend Then
            Exit Sub
        End If
        Presenter.ChangeUnitEnable()
    End Sub

    ''' <summary>
    ''' Only flips the presenter flag; pnlNote.Visible is applied from that flag in
    ''' OnUpdate_ToolMenu.
    ''' </summary>
    Private Sub btnNote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNote.Click
        If IsSuspend Then
            Exit Sub
        End If
        Presenter.NoteVisible = Not Presenter.NoteVisible
    End Sub

    Private Sub btnAddFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddFolder.Click, cmenuAddFolder.Click
        If IsSuspend Then
            Exit Sub
        End If
        Presenter.InsertFolder()
    End Sub

    Private Sub btnUnitLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnitLoad.Click, cmenuLoad.Click
        If IsSuspend Then
            Exit Sub
        End If
        Presenter.LoadUnit()
    End Sub

    Private Sub btnUnitSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnitSave.Click, cmenuSave.Click
        If IsSuspend Then
            Exit Sub
        End If
        Presenter.SaveUnit()
    End Sub

    Private Sub btnCapture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCapture.Click
        If IsSuspend Then
            Exit Sub
        End If
        ' The bitmap is disposed at End Using, so SaveCapture must finish using it before it
        ' returns and must not keep a reference to it.
        Using bmp As Bitmap = ufwFlow.CreateCaptureImage()
            Presenter.SaveCapture(bmp)
        End Using
    End Sub

End Class
