' Sets up the flow-editing form and handles the buttons that move the selection in UnitFlow1. On
' load, the window is sized for the platform and a manager is filled from seven item categories (0
' to 6). That manager supplies the tree's icons, the tree is populated, and the saved list-size
' options are restored. The search buttons move the selection to the nearest unit above or below
' whose default title matches the selected tree node's text. Top and bottom select from either end
' of the flow. Each navigation suspends UnitFlow1 refresh while it selects and scrolls, then ends
' with SetButtonControl.
Imports FZ_PanDAForm
Imports FZ_CustomControl
Imports FZ_PanDASupport
Imports FZ_FormBase
Imports System.Windows.Forms

Partial Public Class FZ_FlowForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

    Private Sub FZ_FlowForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' On a PC the window keeps a border at 1024x743 client size. Otherwise it goes
            ' borderless only when the primary screen is exactly 1024x768; any other resolution
            ' falls back to the bordered layout.
            If FZ_SharedClass.isPC = True Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
                Me.ControlBox = True
                Me.ClientSize = New System.Drawing.Size(1024, 743)
            Else
                Dim h As Integer = Screen.PrimaryScreen.Bounds.Height
                Dim w As Integer = Screen.PrimaryScreen.Bounds.Width
                If w = 1024 And h = 768 Then
                    Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                    Me.ControlBox = False
                    Me.ClientSize = New System.Drawing.Size(1024, 768)
                Else
                    Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
                    Me.ControlBox = True
                    Me.ClientSize = New System.Drawing.Size(1024, 743)
                End If
            End If


            manager = New FZ_PanDASupport.ProcItemIdentManager
            ' Every category from 0 to 6 is registered with the manager before GetImageList is
            ' called, so the image lists can cover all of them.
            For IX As Integer = 0 To 6
                Dim lstIcon As New ArrayList
                Dim lstText As New ArrayList
                FZ_FormBase.FZ_FormBase.GetItemList(IX, lstIcon, lstText)
                manager.SetItemList(IX, lstIcon, lstText)
            Next

            IconList24 = manager.GetImageList(New Size(24, 24))
            ' One image from the form's own list is appended last. Its index is therefore
            ' Images.Count - 1, which is the value stored in m_ImageMax below.
            IconList24.Images.Add(ImageList24.Images(0))
            IconList40 = manager.GetImageList(New Size(40, 40))
            IconList40.Images.Add(ImageList40.Images(0))

            ' These keys and defaults are the same ones read back by GetSystemDataBool further
            ' down.
            FZ_FormBase.FZ_FormBase.AddSystemData("PanDA", "FlowUnitListSize", "True")
            FZ_FormBase.FZ_FormBase.AddSystemData("PanDA", "FlowProcListSize", "False")

            SetupMenuLabel()
            SetupUnitFlow()
            SetButtonControl()

            btnInsert.Enabled = False
            btnAdd.Enabled = False

            btnSearchDown.Enabled = False

            chkShowGuide.Checked = False
            chkUseOtherScene.Checked = False
            UnitFlow2.Visible = False
            cmbScene.Visible = False
            cmbScene.Hide()

            tvwItemList.ImageList = IconList24
            m_ImageMax = tvwItemList.ImageList.Images.Count - 1
            cmbScene.DropDownStyle = ComboBoxStyle.DropDownList

            SetupItemTree(0)
            SetupItemTree(1)
            SetupItemTree(2)
            SetupItemTree(3)
            SetupItemTree(4)
            SetupItemTree(5)
            SetupItemTree(6)

            If tvwItemList.Nodes(0) IsNot Nothing Then
                tvwItemList.Nodes(0).Expand()
            End If

            ' Selects the first child of the first root node and calls the AfterSelect handler
            ' directly with a Nothing event argument, so that handler must cope with e being
            ' Nothing.
            If tvwItemList.Nodes(0).GetNodeCount(False) > 0 Then
                tvwItemList.SelectedNode = tvwItemList.Nodes(0).Nodes(0)
                tvwItemList_AfterSelect(tvwItemList, Nothing)
            End If

            ' Set only after the initial tree selection and the direct AfterSelect call have run.
            m_FlagEndLoad = True

            chkUseOtherScene.Visible = True


            chkSizeUnitlist.Checked = GetSystemDataBool("PanDA", "FlowUnitListSize", True)
            chkSizeImgProc.Checked = GetSystemDataBool("PanDA", "FlowProcListSize", False)
            ' The handlers are attached after the restored Checked values are assigned, so
            ' restoring does not fire them. The two size settings are applied explicitly just
            ' after.
            AddHandler chkSizeUnitlist.CheckStateChanged, AddressOf chkSizeUnitlist_CheckStateChanged
            AddHandler chkSizeImgProc.CheckStateChanged, AddressOf chkSizeImgProc_CheckStateChanged

            FlowSizeSetting()
            ProcItemListSizeSetting()
        Catch Orx As OutOfMemoryException
            Try
                'OutOfMemoryエラー
                FZ_CustomControl.SharedClass.ExceptionOutOfMemory(Orx, True)
                'アプリケーション強制終了
                Application.Exit()
            Catch ex As Exception

            End Try
        Catch ex As Exception
            ShowMsgExceptionErr()
        End Try
    End Sub

    ''' <summary>
    ''' Whenever the form loses focus, focus is moved to chkSizeUnitlist.
    ''' </summary>
    Private Sub FZ_FlowForm_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus
        chkSizeUnitlist.Focus()
    End Sub

    Private Sub btnSearchUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchUp.Click

        ' Searching only runs when the selected tree node has a non-negative image index.
        If tvwItemList.SelectedNode.ImageIndex >= 0 Then
            Dim iSearchCnt As Integer = 1

            ' Walks from the unit above the current one down to 0. For example, with unit 5
            ' selected it checks 4, 3, 2, 1 and 0, and stops at the first non-null, selectable
            ' unit whose title matches.
            For iX As Integer = UnitFlow1.SelectUnitNo - iSearchCnt To 0 Step -1
                Dim objUnitFlowItem As UnitFlowItem = UnitFlow1.GetUnitFlowItem(iX)
                If objUnitFlowItem Is Nothing Then
                    'スキップ
                    Continue For
                Else
                    If objUnitFlowItem.GetDefaultTitle() = tvwItemList.SelectedNode.Text Then
                        If objUnitFlowItem.CanSelectable = False Then
                            'スキップ
                            Continue For

                        End If
                        ' Refresh is suspended while selecting and scrolling, then re-enabled once
                        ' both are done.
                        UnitFlow1.RefreshEnabled = False
                        UnitFlow1.UnitSelect(iX)
                        UnitFlow1.EnsureVisible(iX)
                        UnitFlow1.RefreshEnabled = True

                        SetButtonControl()
                        Exit For
                    End If
                    iSearchCnt += 1
                End If

            Next iX
        End If

    End Sub

    Private Sub btnSearchDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchDown.Click

        If tvwItemList.SelectedNode.ImageIndex >= 0 Then
            Dim iMaxCnt As Integer = UnitFlow1.UnitCount
            ' Walks from the unit below the current one to UnitCount - 1. If the last unit is
            ' already selected, the loop never runs and nothing changes.
            For iX As Integer = UnitFlow1.SelectUnitNo + 1 To iMaxCnt - 1
                Dim objUnitFlowItem As UnitFlowItem = UnitFlow1.GetUnitFlowItem(iX)
                If objUnitFlowItem Is Nothing Then
                    'スキップ
                    Continue For
                Else
                    If objUnitFlowItem.GetDefaultTitle() = tvwItemList.SelectedNode.Text Then
                        If objUnitFlowItem.CanSelectable = False Then
                            'スキップ
                            Continue For

                        End If
                        UnitFlow1.RefreshEnabled = False
                        UnitFlow1.UnitSelect(iX)
                        UnitFlow1.EnsureVisible(iX)
                        UnitFlow1.RefreshEnabled = True

                        SetButtonControl()
                        Exit For
                    End If
                End If
            Next iX
        End If

    End Sub

    Private Sub btnTop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTop.Click

        UnitFlow1.RefreshEnabled = False
        ' TryUnitSelect starts at index 0 going forward and returns the index it selected, which
        ' is the one scrolled into view.
        Dim iNo As Integer = UnitFlow1.TryUnitSelect(0, SelectType.Forward)
        UnitFlow1.EnsureVisible(iNo)
        UnitFlow1.RefreshEnabled = True

        SetButtonControl()
    End Sub

    Private Sub btnBottom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBottom.Click

        Dim iNo As Integer

        Dim iCnt As Integer = UnitFlow1.UnitCount

        UnitFlow1.RefreshEnabled = False
        ' Passes UnitCount, one past the last index, with the Backward direction, and scrolls to
        ' whatever index is returned.
        iNo = UnitFlow1.TryUnitSelect(iCnt, SelectType.Backward)


        UnitFlow1.EnsureVisible(iNo)
        UnitFlow1.RefreshEnabled = True

        SetButtonControl()
    End Sub


End Class
